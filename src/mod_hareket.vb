' Writes rows to SQL Server tables: header rows to tbl_ftremalm or tbl_ftrhzmalm over conS, and
' line and expense rows to the other five tables over conR. Each public method cuts long text to
' 100 characters and builds one INSERT from a column list in h1sql and a VALUES tuple in h2sql.
' Text fields are bound as named parameters through xhar_param, numbers are written straight into
' the SQL text, and the statement runs with ExecuteNonQuery. Every row carries a branch number
' read from MDI1.lb_sube.Text. The module-level strings, dates and commands are shared and
' overwritten by each call, and int_fatmst reports header success back to callers.
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Partial Module mod_hareket
    ''' <summary>
    ''' Scratch state that every method reuses: h1sql and h2sql hold the two halves of the statement
    ''' being built, and hartar and har_ay hold the parsed header date and its two-digit month. Each
    ''' method assigns these before reading them, so no value carries over between calls, but two
    ''' calls must not run at the same time.
    ''' </summary>
    Dim h1sql, h2sql, har_ay As String
    Dim hartar As Date
    Public int_fatmst As Integer
    ''' <summary>
    ''' Command object used by the two expense inserts; the line and header methods use cmdR1
    ''' instead.
    ''' </summary>
    Dim cmdR2 As SqlCommand

    ''' <summary>
    ''' Adds a named parameter whose SQL type AddWithValue infers from the value, which here is
    ''' always a string. A Nothing argument becomes an empty string, so the parameter always has a
    ''' value; SqlClient would otherwise report it as not supplied.
    ''' </summary>
    Private Sub xhar_param(ByVal cmd_ As SqlCommand, ByVal ad_ As String, ByVal deger_ As String)
        cmd_.Parameters.AddWithValue(ad_, If(deger_, ""))
    End Sub

    ''' <summary>
    ''' Inserts one expense row into tbl_ftremasraf. Both date columns get today's date rather than
    ''' a date passed by the caller, and the percentage and the two amounts are written as numbers
    ''' in the SQL text.
    ''' </summary>
    Public Sub xfat_masraf_emt(ByVal ftr_ids_ As String, ByVal ftr_no_ As String, ByVal msrkod_ As String, ByVal msrad_ As String, ByVal msrkdvyzde_ As String, ByVal msrtutar_ As String, ByVal msrkdvtutar_ As String)
        ' Len of Nothing is 0, so a missing name skips the cut; a 130-character name keeps only
        ' its first 100 characters.
        If Len(msrad_) > 100 Then msrad_ = msrad_.Substring(0, 100)
        h1sql = "INSERT INTO [tbl_ftremasraf] ([ftr_ids],[ftr_no],[ftr_tarih],[fiilitarih],[msrkod],[msrad],[msrkdvyzde],[msrtutar],[msrkdvtutar],[sbid]) VALUES "
        ' The `* 1` turns each amount string into a Double, parsing with the current culture. Str
        ' then formats it with a period as decimal point and a leading space for non-negative
        ' values, which Trim removes. For example, "12,5" under a comma-decimal culture becomes
        ' 12.5 and is written as 12.5. Style 103 reads day/month/year, so ToShortDateString must
        ' give that order. This line runs before the Try, so text that is not a number throws to
        ' the caller and leaves int_fatmst as it was.
        h2sql = "(@ftr_ids,@ftr_no, convert(datetime,'" & Date.Today.ToShortDateString & "',103) , convert(datetime,'" & Date.Today.ToShortDateString & "',103), @msrkod,@msrad," & Trim(Str(msrkdvyzde_ * 1)) & "," & Trim(Str(msrtutar_ * 1)) & "," & Trim(Str(msrkdvtutar_ * 1)) & "," & Trim(Str(MDI1.lb_sube.Text * 1)) & ")"
        Try
            cmdR2 = New SqlClient.SqlCommand(h1sql & h2sql, conR)
            xhar_param(cmdR2, "@ftr_ids", ftr_ids_)
            xhar_param(cmdR2, "@ftr_no", ftr_no_)
            xhar_param(cmdR2, "@msrkod", msrkod_)
            xhar_param(cmdR2, "@msrad", msrad_)
            cmdR2.ExecuteNonQuery()
        Catch ex As Exception
            ' Err.Description holds the message of the caught exception. The row is not written;
            ' the message is shown and int_fatmst is cleared, so the caller can tell.
            int_fatmst = 0
            xmesaj("INS tbl_ftremasraf", Err.Description, False)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as xfat_masraf_emt, with identical columns and value order, but the target is
    ''' tbl_ftramasraf.
    ''' </summary>
    Public Sub xfat_masraf_ak(ByVal ftr_ids_ As String, ByVal ftr_no_ As String, ByVal msrkod_ As String, ByVal msrad_ As String, ByVal msrkdvyzde_ As String, ByVal msrtutar_ As String, ByVal msrkdvtutar_ As String)
        If Len(msrad_) > 100 Then msrad_ = msrad_.Substring(0, 100)
        h1sql = "INSERT INTO [tbl_ftramasraf] ([ftr_ids],[ftr_no],[ftr_tarih],[fiilitarih],[msrkod],[msrad],[msrkdvyzde],[msrtutar],[msrkdvtutar],[sbid]) VALUES "
        h2sql = "(@ftr_ids,@ftr_no, convert(datetime,'" & Date.Today.ToShortDateString & "',103) , convert(datetime,'" & Date.Today.ToShortDateString & "',103) , @msrkod,@msrad," & Trim(Str(msrkdvyzde_ * 1)) & "," & Trim(Str(msrtutar_ * 1)) & "," & Trim(Str(msrkdvtutar_ * 1)) & "," & Trim(Str(MDI1.lb_sube.Text * 1)) & ")"
        Try
            cmdR2 = New SqlClient.SqlCommand(h1sql & h2sql, conR)
            xhar_param(cmdR2, "@ftr_ids", ftr_ids_)
            xhar_param(cmdR2, "@ftr_no", ftr_no_)
            xhar_param(cmdR2, "@msrkod", msrkod_)
            xhar_param(cmdR2, "@msrad", msrad_)
            cmdR2.ExecuteNonQuery()
        Catch ex As Exception
            int_fatmst = 0
            xmesaj("INS tbl_ftramasraf", Err.Description, False)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one line row into tbl_ftremald. Several argument names differ from their columns:
    ''' tutar_ goes to strtutar, stokguncelsatis_ to guncelsatisfiyat, satirkdvsi_ to strkdvtutar
    ''' and satirtip_ to satirtur. Only the first of the five discount slots is filled. A line with
    ''' discount percentage 10 and discount amount 15 stores 10,0,0,0,0 as percentages, 15,0,0,0,0
    ''' as amounts, and 15 in strisktoplam.
    ''' </summary>
    Public Sub xfatdetay_emt(ByVal ftr_ids_ As String, _
                          ByVal chkod_ As String, ByVal chad_ As String, ByVal faturano_ As String, ByVal faturatarih_ As String, _
                          ByVal stokkod_ As String, ByVal stokad_ As String, ByVal barkod_ As String, ByVal miktar_ As String, _
                          ByVal alisfiyat_ As String, ByVal satiriskyuzde_ As String, ByVal satirisktutar_ As String, _
                          ByVal kdvyuzde_ As String, ByVal satirkdvsi_ As String, ByVal tutar_ As String, _
                          ByVal stokguncelsatis_ As String, ByVal stokbirimotv_ As String, ByVal otvtutar_ As String, ByVal satirtip_ As String, ByVal birim_ As String, _
                          ByVal birimfiyat_ As String, ByVal irs_id_ As String)
        If Len(chad_) > 100 Then chad_ = chad_.Substring(0, 100)
        If Len(stokad_) > 100 Then stokad_ = stokad_.Substring(0, 100)

        ' This list has 31 columns and h2sql supplies 31 values in the same order; adding a column
        ' means adding its value at the matching position.
        h1sql = "INSERT INTO [tbl_ftremald] ([ftr_ids],[chkod],[chad],[faturano],[faturatarih],[fiilitarih],[stokkod],[stokad],[barkod],[miktar],[alisfiyat],[strkdvyuzde],[striskyuzde1],[striskyuzde2],[striskyuzde3],[striskyuzde4],[striskyuzde5],[strtutar],[guncelsatisfiyat],[strkdvtutar],[strisktutar1],[strisktutar2],[strisktutar3],[strisktutar4],[strisktutar5],[strisktoplam],[satirtur],[irs_id],[birimotv],[satirotv],[sbid])  VALUES "
        ' The one @faturatarih parameter fills both faturatarih and fiilitarih. SQL Server allows
        ' a named parameter to appear more than once, and both uses are read day/month/year by
        ' style 103.
        h2sql = "(@ftr_ids,@chkod,@chad,@faturano,convert(datetime,@faturatarih,103) , convert(datetime,@faturatarih,103), @stokkod,@stokad,@barkod," & Trim(Str(miktar_ * 1)) & "," & Trim(Str(alisfiyat_ * 1)) & "," & Trim(Str(kdvyuzde_ * 1)) & "," & Trim(Str(satiriskyuzde_ * 1)) & ",0,0,0,0," & Trim(Str(tutar_ * 1)) & "," & Trim(Str(stokguncelsatis_ * 1)) & "," & Trim(Str(satirkdvsi_ * 1)) & "," & Trim(Str(satirisktutar_ * 1)) & ",0,0,0,0," & Trim(Str(satirisktutar_ * 1)) & ",@satirtip,@irs_id," & Trim(Str(stokbirimotv_ * 1)) & "," & Trim(Str(otvtutar_ * 1)) & "," & Trim(Str(MDI1.lb_sube.Text * 1)) & ")"
        Try
            cmdR1 = New SqlClient.SqlCommand(h1sql & h2sql, conR)
            xhar_param(cmdR1, "@ftr_ids", ftr_ids_)
            xhar_param(cmdR1, "@chkod", chkod_)
            xhar_param(cmdR1, "@chad", chad_)
            xhar_param(cmdR1, "@faturano", faturano_)
            xhar_param(cmdR1, "@faturatarih", faturatarih_)
            xhar_param(cmdR1, "@stokkod", stokkod_)
            xhar_param(cmdR1, "@stokad", stokad_)
            xhar_param(cmdR1, "@barkod", barkod_)
            xhar_param(cmdR1, "@satirtip", satirtip_)
            xhar_param(cmdR1, "@irs_id", irs_id_)
            cmdR1.ExecuteNonQuery()


        Catch ex As Exception
            int_fatmst = 0
            xmesaj("INS tbl_ftremald", Err.Description, False)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one line row into tbl_ftrhzmald. Instead of stock columns it stores ggkod, ggad and
    ''' aciklama, each cut to 100 characters, and always writes 'H' as satirtur.
    ''' </summary>
    Public Sub xfatdetay_hzmal(ByVal ftr_ids_ As String, _
                          ByVal chkod_ As String, ByVal chad_ As String, ByVal faturano_ As String, _
                          ByVal faturatarih_ As String, ByVal ggkod_ As String, ByVal ggad_ As String, ByVal aciklama_ As String, ByVal miktar_ As String, ByVal birimfiyat_ As String, ByVal kdvyuzde_ As String, ByVal strtutar_ As String, ByVal kdvtutar_ As String)
        If Len(chad_) > 100 Then chad_ = chad_.Substring(0, 100)
        If Len(ggad_) > 100 Then ggad_ = ggad_.Substring(0, 100)
        If Len(aciklama_) > 100 Then aciklama_ = aciklama_.Substring(0, 100)

        h1sql = "INSERT INTO [dbo].[tbl_ftrhzmald] ([ftr_ids],[chkod],[chad],[faturano],[faturatarih],[fiilitarih],[ggkod],[ggad],[aciklama],[miktar],[birimfiyat],[kdvyuzde],[strtutar],[kdvtutar],[satirtur],[sbid]) VALUES "
        ' Quantity, unit price, rate, line total and tax amount are all passed in by the caller.
        ' None is derived from another here, so the caller must keep them consistent.
        h2sql = "(@ftr_ids,@chkod,@chad,@faturano, convert(datetime,@faturatarih,103) , convert(datetime,@faturatarih,103), @ggkod,@ggad,@aciklama," & Trim(Str(miktar_ * 1)) & "," & Trim(Str(birimfiyat_ * 1)) & "," & Trim(Str(kdvyuzde_ * 1)) & "," & Trim(Str(strtutar_ * 1)) & "," & Trim(Str(kdvtutar_ * 1)) & ",'H'," & Trim(Str(MDI1.lb_sube.Text * 1)) & ")"
        Try
            cmdR1 = New SqlClient.SqlCommand(h1sql & h2sql, conR)
            xhar_param(cmdR1, "@ftr_ids", ftr_ids_)
            xhar_param(cmdR1, "@chkod", chkod_)
            xhar_param(cmdR1, "@chad", chad_)
            xhar_param(cmdR1, "@faturano", faturano_)
            xhar_param(cmdR1, "@faturatarih", faturatarih_)
            xhar_param(cmdR1, "@ggkod", ggkod_)
            xhar_param(cmdR1, "@ggad", ggad_)
            xhar_param(cmdR1, "@aciklama", aciklama_)
            cmdR1.ExecuteNonQuery()


        Catch ex As Exception
            int_fatmst = 0
            xmesaj("INS tbl_ftrhzmald", Err.Description, False)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one line row into tbl_ftrakrald. It carries miktarlt/alisfiyatlt and
    ''' miktarkg/alisfiyatkg together with kesafet, plus a general miktar, birim and birimfiyat.
    ''' Each is stored exactly as given; nothing here computes one from another.
    ''' </summary>
    Public Sub xfatdetay_ak(ByVal ftr_ids_ As String, _
                           ByVal chkod_ As String, ByVal chad_ As String, ByVal faturano_ As String, ByVal faturatarih_ As String, _
                           ByVal stokkod_ As String, ByVal stokad_ As String, ByVal miktarlt_ As String, ByVal kesafet_ As String, _
                           ByVal miktarkg_ As String, ByVal alisfiyatlt_ As String, ByVal alisfiyatkg_ As String, _
                           ByVal satiriskyuzde_ As String, ByVal satirisktutar_ As String, ByVal kdvyuzde_ As String, _
                           ByVal satirkdvsi_ As String, ByVal tutar_ As String, ByVal stokguncelsatis_ As String, _
                           ByVal stokbirimotv_ As String, ByVal otvtutar_ As String, ByVal satirtip_ As String, ByVal miktar_ As String, _
                           ByVal birim_ As String, ByVal birimfiyat_ As String, ByVal irs_id_ As String)
        If Len(chad_) > 100 Then chad_ = chad_.Substring(0, 100)
        If Len(stokad_) > 100 Then stokad_ = stokad_.Substring(0, 100)
        h1sql = "INSERT INTO [tbl_ftrakrald] ([ftr_ids],[chkod],[chad],[faturano],[faturatarih],[fiilitarih],[stokkod],[stokad],[miktarlt],[kesafet],[miktarkg],[alisfiyatlt],[alisfiyatkg],[satiriskyuzde],[satirisktutar],[kdvyuzde],[satirkdvsi],[tutar],[stokguncelsatis],[stokbirimotv],[otvtutar],[satirtip],[miktar],[birim],[birimfiyat],[irs_id],[sbid]) VALUES "
        ' Values follow the 27 columns of h1sql one for one; satirtip, birim and irs_id are bound
        ' as parameters between the inlined numbers.
        h2sql = "(@ftr_ids,@chkod,@chad,@faturano,convert(datetime,@faturatarih,103), convert(datetime,@faturatarih,103),@stokkod,@stokad," & Trim(Str(miktarlt_ * 1)) & "," & Trim(Str(kesafet_ * 1)) & "," & Trim(Str(miktarkg_ * 1)) & "," & Trim(Str(alisfiyatlt_ * 1)) & "," & Trim(Str(alisfiyatkg_ * 1)) & "," & Trim(Str(satiriskyuzde_ * 1)) & "," & Trim(Str(satirisktutar_ * 1)) & "," & Trim(Str(kdvyuzde_ * 1)) & "," & Trim(Str(satirkdvsi_ * 1)) & "," & Trim(Str(tutar_ * 1)) & "," & Trim(Str(stokguncelsatis_ * 1)) & "," & Trim(Str(stokbirimotv_ * 1)) & "," & Trim(Str(otvtutar_ * 1)) & ",@satirtip," & Trim(Str(miktar_ * 1)) & ",@birim," & Trim(Str(birimfiyat_ * 1)) & ",@irs_id," & Trim(Str(MDI1.lb_sube.Text * 1)) & ")"
        Try
            cmdR1 = New SqlClient.SqlCommand(h1sql & h2sql, conR)
            xhar_param(cmdR1, "@ftr_ids", ftr_ids_)
            xhar_param(cmdR1, "@chkod", chkod_)
            xhar_param(cmdR1, "@chad", chad_)
            xhar_param(cmdR1, "@faturano", faturano_)
            xhar_param(cmdR1, "@faturatarih", faturatarih_)
            xhar_param(cmdR1, "@stokkod", stokkod_)
            xhar_param(cmdR1, "@stokad", stokad_)
            xhar_param(cmdR1, "@satirtip", satirtip_)
            xhar_param(cmdR1, "@birim", birim_)
            xhar_param(cmdR1, "@irs_id", irs_id_)
            cmdR1.ExecuteNonQuery()


        Catch ex As Exception
            int_fatmst = 0
            xmesaj("INS tbl_ftrakrald", Err.Description, False)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one header row into tbl_ftremalm and sets int_fatmst. The totals are stored as
    ''' given, odenentutar gets 0 and kalantutar gets the grand total. ftr_crt is stamped with
    ''' today's date, and ftrdonem gets the two-digit month of the header date.
    ''' </summary>
    Public Sub xfatmaster_emt(ByVal chkod_ As String, ByVal chad_ As String, ByVal chguncelbky_ As String, ByVal irs_no_ As String, _
                              ByVal irs_ozelkod_ As String, ByVal irs_tarih_ As String, ByVal ftr_no_ As String, _
                              ByVal ftr_tarih_ As String, ByVal ftr_ozelkod_ As String, ByVal ftr_ids_ As String, _
                              ByVal ftr_vade_ As String, ByVal alt_iskyuzde_ As String, ByVal aciklama_ As String, _
                              ByVal ftr_tur_ As String, ByVal alt_ara_ As String, ByVal alt_isktutar_ As String, _
                              ByVal alt_otvtutar_ As String, ByVal alt_iskontolu_ As String, ByVal alt_masraf_ As String, _
                              ByVal alt_kdv_ As String, ByVal alt_artieksi_ As String, ByVal alt_geneltoplam_ As String)
        If Len(chad_) > 100 Then chad_ = chad_.Substring(0, 100)
        If Len(aciklama_) > 100 Then aciklama_ = aciklama_.Substring(0, 100)
        ' hartar is used only to derive the month for ftrdonem. CDate parses with the current
        ' culture; if ftr_tarih_ cannot be read, today's month is used and the method goes on. The
        ' stored ftr_tarih itself comes from the style-103 conversion of the same string in SQL.
        Try
            hartar = CDate(ftr_tarih_)
        Catch ex As Exception
            hartar = Date.Today
        End Try
        ' Pads the month to two characters: March gives "3" and then "03", while November stays
        ' "11".
        har_ay = hartar.Month.ToString
        If Len(har_ay) < 2 Then har_ay = "0" & har_ay

        h1sql = "INSERT INTO [tbl_ftremalm] ([chkod],[chad],[chguncelbky],[irs_no],[irs_ozelkod],[irs_tarih],[ftr_no],[ftr_tarih],[ftr_ozelkod],[ftr_ids],[ftr_vade],[alt_iskyuzde],[aciklama],[ftr_tur],[alt_ara],[alt_isktutar],[alt_iskontolu],[alt_masraf],[alt_kdv],[alt_artieksi],[alt_geneltoplam],[odenentutar],[kalantutar],[ftr_crt],[ftr_sahip],[fiilitarih],[ftrdonem],[alt_otvtutar],[sbid])  VALUES "
        ' A header with alt_geneltoplam 1180 is stored with odenentutar 0 and kalantutar 1180.
        ' fiilitarih repeats ftr_tarih, and irs_tarih and ftr_vade are also read day/month/year.
        ' har_ay goes into the text as a quoted two-character string.
        h2sql = "(@chkod,@chad," & Trim(Str(chguncelbky_ * 1)) & ",@irs_no,@irs_ozelkod, convert(datetime,@irs_tarih,103) , @ftr_no, convert(datetime,@ftr_tarih,103) , @ftr_ozelkod,@ftr_ids, convert(datetime,@ftr_vade,103) , " & Trim(Str(alt_iskyuzde_ * 1)) & ",@aciklama,@ftr_tur," & Trim(Str(alt_ara_ * 1)) & "," & Trim(Str(alt_isktutar_ * 1)) & "," & Trim(Str(alt_iskontolu_ * 1)) & "," & Trim(Str(alt_masraf_ * 1)) & "," & Trim(Str(alt_kdv_ * 1)) & "," & Trim(Str(alt_artieksi_ * 1)) & "," & Trim(Str(alt_geneltoplam_ * 1)) & ",0," & Trim(Str(alt_geneltoplam_ * 1)) & ",convert(datetime,'" & Date.Today.ToShortDateString & "',103) , @ftr_sahip,convert(datetime,@ftr_tarih,103) , '" & har_ay & "'," & Trim(Str(alt_otvtutar_ * 1)) & "," & Trim(Str(MDI1.lb_sube.Text * 1)) & ")"
        Try
            cmdR1 = New SqlClient.SqlCommand(h1sql & h2sql, conS)
            xhar_param(cmdR1, "@chkod", chkod_)
            xhar_param(cmdR1, "@chad", chad_)
            xhar_param(cmdR1, "@irs_no", irs_no_)
            xhar_param(cmdR1, "@irs_ozelkod", irs_ozelkod_)
            xhar_param(cmdR1, "@irs_tarih", irs_tarih_)
            xhar_param(cmdR1, "@ftr_no", ftr_no_)
            xhar_param(cmdR1, "@ftr_tarih", ftr_tarih_)
            xhar_param(cmdR1, "@ftr_ozelkod", ftr_ozelkod_)
            xhar_param(cmdR1, "@ftr_ids", ftr_ids_)
            xhar_param(cmdR1, "@ftr_vade", ftr_vade_)
            xhar_param(cmdR1, "@aciklama", aciklama_)
            xhar_param(cmdR1, "@ftr_tur", ftr_tur_)
            ' ftr_sahip is taken from MDI1.lb_kullanici.Text, not from an argument, so the label
            ' must hold the value to store before this runs.
            xhar_param(cmdR1, "@ftr_sahip", MDI1.lb_kullanici.Text)
            cmdR1.ExecuteNonQuery()
            ' The two header inserts set int_fatmst, to 1 on success and 0 on failure. A failed
            ' expense or line insert clears it too; a successful one leaves it as it was. Headers
            ' go through conS and lines through conR, and nothing here joins them into one unit,
            ' so check this flag before writing lines and again after them.
            int_fatmst = 1
        Catch ex As Exception
            int_fatmst = 0
            xmesaj("INS tbl_ftremalm", Err.Description, False)
        End Try
    End Sub

    ''' <summary>
    ''' Works like xfatmaster_emt for tbl_ftrhzmalm, with the same month fallback, opening balance
    ''' and int_fatmst handling. It has no irs_no, irs_ozelkod, irs_tarih, alt_masraf or
    ''' alt_otvtutar columns.
    ''' </summary>
    Public Sub xfatmaster_hzmal(ByVal chkod_ As String, ByVal chad_ As String, ByVal chguncelbky_ As String, ByVal ftr_no_ As String, _
                                ByVal ftr_tarih_ As String, ByVal ftr_ozelkod_ As String, ByVal ftr_ids_ As String, _
                                ByVal ftr_vade_ As String, ByVal alt_iskyuzde_ As String, ByVal aciklama_ As String, _
                                ByVal ftr_tur_ As String, ByVal alt_ara_ As String, ByVal alt_isktutar_ As String, _
                                ByVal alt_iskontolu_ As String, ByVal alt_kdv_ As String, ByVal alt_artieksi_ As String, _
                                ByVal alt_geneltoplam_ As String)
        If Len(chad_) > 100 Then chad_ = chad_.Substring(0, 100)
        If Len(aciklama_) > 100 Then aciklama_ = aciklama_.Substring(0, 100)
        Try
            hartar = CDate(ftr_tarih_)
        Catch ex As Exception
            hartar = Date.Today
        End Try
        har_ay = hartar.Month.ToString
        If Len(har_ay) < 2 Then har_ay = "0" & har_ay

        h1sql = "INSERT INTO [tbl_ftrhzmalm] ([chkod],[chad],[chguncelbky],[ftr_no],[ftr_tarih],[ftr_ozelkod],[ftr_ids],[ftr_vade],[alt_iskyuzde],[aciklama],[ftr_tur],[alt_ara],[alt_isktutar],[alt_iskontolu],[alt_kdv],[alt_artieksi],[alt_geneltoplam],[odenentutar],[kalantutar],[ftr_crt],[ftr_sahip],[fiilitarih],[ftrdonem],[sbid]) VALUES "
        ' The 24 values match the 24 columns of h1sql in order. alt_geneltoplam_ appears twice,
        ' once as the total and once as kalantutar after the literal 0 for odenentutar.
        h2sql = "(@chkod,@chad," & Trim(Str(chguncelbky_ * 1)) & ",@ftr_no,convert(datetime,@ftr_tarih,103) , @ftr_ozelkod,@ftr_ids, convert(datetime,@ftr_vade,103) , " & Trim(Str(alt_iskyuzde_ * 1)) & ",@aciklama,@ftr_tur," & Trim(Str(alt_ara_ * 1)) & "," & Trim(Str(alt_isktutar_ * 1)) & "," & Trim(Str(alt_iskontolu_ * 1)) & "," & Trim(Str(alt_kdv_ * 1)) & "," & Trim(Str(alt_artieksi_ * 1)) & "," & Trim(Str(alt_geneltoplam_ * 1)) & ",0," & Trim(Str(alt_geneltoplam_ * 1)) & ", convert(datetime,'" & Date.Today.ToShortDateString & "',103) , @ftr_sahip, convert(datetime,@ftr_tarih,103) , '" & har_ay & "'," & Trim(Str(MDI1.lb_sube.Text * 1)) & ")"
        Try
            cmdR1 = New SqlClient.SqlCommand(h1sql & h2sql, conS)
            xhar_param(cmdR1, "@chkod", chkod_)
            xhar_param(cmdR1, "@chad", chad_)
            xhar_param(cmdR1, "@ftr_no", ftr_no_)
            xhar_param(cmdR1, "@ftr_tarih", ftr_tarih_)
            xhar_param(cmdR1, "@ftr_ozelkod", ftr_ozelkod_)
            xhar_param(cmdR1, "@ftr_ids", ftr_ids_)
            xhar_param(cmdR1, "@ftr_vade", ftr_vade_)
            xhar_param(cmdR1, "@aciklama", aciklama_)
            xhar_param(cmdR1, "@ftr_tur", ftr_tur_)
            xhar_param(cmdR1, "@ftr_sahip", MDI1.lb_kullanici.Text)
            cmdR1.ExecuteNonQuery()
            int_fatmst = 1
        Catch ex As Exception
            int_fatmst = 0
            xmesaj("INS tbl_ftrhzmalm", Err.Description, False)
        End Try
    End Sub


End Module
