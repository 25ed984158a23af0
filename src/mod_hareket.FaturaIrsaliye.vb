' Writes sales invoices and delivery notes to SQL Server, one INSERT per call, into either a
' header table (totals, period, user) or a line table. Every Sub follows the same path: clip long
' text arguments, build the statement in the shared h1sql/h2sql strings with text values bound as
' @parameters and numbers spliced in as literals, then run it through the shared cmdR1 on conS.
' The header Subs also derive a two-digit period month from the document date and stamp the user
' and branch taken from MDI1. Outcome is signalled through int_fatmst and int_irsmst rather than a
' return value, and a failed ExecuteNonQuery is reported through xmesaj instead of being rethrown.
Partial Module mod_hareket

    ''' <summary>
    ''' Holds yaz's result for the grand total of the latest xfatmaster_stdsatis call; only that Sub
    ''' writes it, and it is bound to the ftr_yazi column.
    ''' </summary>
    Dim faturayazisal As String
    ''' <summary>
    ''' Set to 1 or 0 by xirs_emtia_M and xirs_akaryakit_M after their insert; it keeps its old
    ''' value if either Sub throws before its Try block, for example from CDbl.
    ''' </summary>
    Public int_irsmst As Integer

    ''' <summary>
    ''' Inserts one invoice line into tbl_ftsstddty. Numeric arguments must be parseable by CDbl
    ''' under the current culture; the conversion happens while the SQL is built, outside the Try,
    ''' so bad input raises to the caller. ftr_tarih_ must read as day/month/year for style 103.
    ''' fisno_ is accepted, but the fisno column receives a literal 0.
    ''' </summary>
    Public Sub xfat_detaystdsat(ByVal ftr_ids_ As String, ByVal chkod_ As String, ByVal chad_ As String, ByVal ftr_no_ As String, ByVal ftr_tarih_ As String, ByVal stokkod_ As String,
                                  ByVal stokad_ As String, ByVal miktar_ As String, ByVal kesafet_ As String, ByVal birim_ As String, ByVal birimfiyat_ As String,
                                  ByVal satiriskyuzde_ As String, ByVal satirisktutar_ As String, ByVal kdvyuzde_ As String, ByVal satirkdvsi_ As String,
                                  ByVal tutar_ As String, ByVal stokguncelsatis_ As String, ByVal stokguncelalis_ As String, ByVal satirtip_ As String,
                                  ByVal fisno_ As String, ByVal plaka_ As String, ByVal ecarpan_ As String, ByVal ebarkod_ As String)

        ' Clip to 100 characters before binding; Len of Nothing is 0, so a null name skips the
        ' Substring and becomes an empty string at binding.
        If Len(chad_) > 100 Then chad_ = chad_.Substring(0, 100)
        If Len(stokad_) > 100 Then stokad_ = stokad_.Substring(0, 100)

        h1sql = "INSERT INTO " & "[tbl_ftsstddty] ([ftr_ids],[chkod],[chad],[ftr_no],[ftr_tarih],[stokkod],[stokad],[miktar],[kesafet],[birim],[birimfiyat],[satiriskyuzde],[satirisktutar],[kdvyuzde],[satirkdvsi],[tutar],[stokguncelsatis],[stokguncelalis],[satirtip],[ent_val1],[ent_tarih],[fisno],[plaka],[fistarih],[ecarpan],[ebarkod],[sbid]) VALUES "
        ' Numbers go in as literals: CDbl parses with the current culture, Str always writes '.'
        ' as the decimal point with a leading space for non-negative values, and Trim drops that
        ' space, so "12,5" under a comma culture becomes 12.5 in the SQL. ent_val1 and fisno get
        ' 0; ent_tarih and fistarih get today's ToShortDateString read back with style 103.
        h2sql = "(" & "@ftr_ids,@chkod,@chad,@ftr_no, convert(datetime,@ftr_tarih,103), @stokkod,@stokad," & Trim(Str(CDbl(miktar_) * 1)) & "," & Trim(Str(CDbl(kesafet_) * 1)) & ",@birim," & Trim(Str(CDbl(birimfiyat_) * 1)) & "," & Trim(Str(CDbl(satiriskyuzde_) * 1)) & "," & Trim(Str(CDbl(satirisktutar_) * 1)) & "," & Trim(Str(CDbl(kdvyuzde_) * 1)) & "," & Trim(Str(CDbl(satirkdvsi_) * 1)) & "," & Trim(Str(CDbl(tutar_) * 1)) & "," & Trim(Str(CDbl(stokguncelsatis_) * 1)) & "," & Trim(Str(CDbl(stokguncelalis_) * 1)) & ",@satirtip,0, convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103), 0,@plaka, convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103), " & Trim(Str(CDbl(ecarpan_) * 1)) & ",@ebarkod," & Trim(Str(CDbl(MDI1.lb_sube.Text) * 1)) & ")"

        Try
            ' conS must already be open; no Sub here opens or closes it, and cmdR1 is replaced on
            ' every call.
            cmdR1 = New SqlClient.SqlCommand(h1sql & h2sql, conS)
            ' If(x, "") turns a Nothing argument into an empty string so every named parameter in
            ' the statement receives a value.
            cmdR1.Parameters.AddWithValue("@ftr_ids", If(ftr_ids_, ""))
            cmdR1.Parameters.AddWithValue("@chkod", If(chkod_, ""))
            cmdR1.Parameters.AddWithValue("@chad", If(chad_, ""))
            cmdR1.Parameters.AddWithValue("@ftr_no", If(ftr_no_, ""))
            cmdR1.Parameters.AddWithValue("@ftr_tarih", If(ftr_tarih_, ""))
            cmdR1.Parameters.AddWithValue("@stokkod", If(stokkod_, ""))
            cmdR1.Parameters.AddWithValue("@stokad", If(stokad_, ""))
            cmdR1.Parameters.AddWithValue("@birim", If(birim_, ""))
            cmdR1.Parameters.AddWithValue("@satirtip", If(satirtip_, ""))
            cmdR1.Parameters.AddWithValue("@plaka", If(plaka_, ""))
            cmdR1.Parameters.AddWithValue("@ebarkod", If(ebarkod_, ""))
            cmdR1.ExecuteNonQuery()
        Catch ex As Exception
            ' A failed line insert resets int_fatmst to 0; a successful one leaves it untouched,
            ' so the flag still shows the header outcome unless a later line failed.
            int_fatmst = 0
            xmesaj("INS tbl_ftsstddty", Err.Description, False)
        End Try

    End Sub

    ''' <summary>
    ''' Inserts a standard sales invoice header into tbl_ftsstdmst and sets int_fatmst to 1 or 0 by
    ''' the outcome. Text fields are clipped to their column limits, the period month comes from
    ''' ftr_tarih_, and faturayazisal is refreshed from the grand total before the SQL is built.
    ''' </summary>
    Public Sub xfatmaster_stdsatis(ByVal chkod_ As String, ByVal chad_ As String, ByVal chguncelbky_ As String, ByVal ftrbaslik_ As String, ByVal adres_ As String, ByVal ilce_ As String, ByVal il_ As String, ByVal vd_ As String, ByVal vn_ As String, ByVal tckimlik_ As String,
                               ByVal ftr_no_ As String, ByVal ftr_ozelkod_ As String, ByVal ftr_ids_ As String, ByVal ftr_tarih_ As String, ByVal ftr_vade_ As String,
                               ByVal alt_iskyuzde_ As String, ByVal plaka_ As String, ByVal aciklama_ As String, ByVal ftr_tur_ As String, ByVal alt_ara_ As String,
                               ByVal alt_isktutar_ As String, ByVal alt_iskontolu_ As String, ByVal alt_kdv_ As String, ByVal alt_artieksi_ As String, ByVal alt_geneltoplam_ As String,
                               ByVal alt_akraratopl_ As String, ByVal alt_akrsatiriskonto_ As String, ByVal alt_akrkdvtoplam_ As String, ByVal aciklama2_ As String)

        If Len(aciklama2_) > 100 Then aciklama2_ = aciklama2_.Substring(0, 100)
        If Len(chad_) > 150 Then chad_ = chad_.Substring(0, 150)
        If Len(ftrbaslik_) > 150 Then ftrbaslik_ = ftrbaslik_.Substring(0, 150)
        If Len(adres_) > 200 Then adres_ = adres_.Substring(0, 200)
        If Len(aciklama_) > 100 Then aciklama_ = aciklama_.Substring(0, 100)

        Try
            ' CDate parses with the current culture; if ftr_tarih_ cannot be read, only the period
            ' falls back to today's month, while the stored ftr_tarih is still converted by SQL
            ' Server from the raw string.
            hartar = CDate(ftr_tarih_)
        Catch ex As Exception
            hartar = Date.Today
        End Try

        har_ay = hartar.Month.ToString
        ' Pad to two digits: March gives "3", stored as "03" in ftrdonem.
        If Len(har_ay) < 2 Then har_ay = "0" & har_ay

        ' CDbl of a non-numeric total throws here, before any Try, leaving int_fatmst at its
        ' previous value.
        faturayazisal = yaz(CDbl(alt_geneltoplam_) * 1)

        h1sql = "INSERT INTO " & "[tbl_ftsstdmst] ([chkod],[chad],[chguncelbky],[ftrbaslik],[adres],[ilce],[il],[vd],[vn],[tckimlik],[ftr_no],[ftr_ozelkod],[ftr_ids],[ftr_tarih],[ftr_vade],[alt_iskyuzde],[plaka],[aciklama],[ftr_tur], " & _
                "[alt_ara], [alt_isktutar], [alt_iskontolu], [alt_kdv], [alt_artieksi], [alt_geneltoplam], [alt_akraratopl], [alt_emtaratoplam], [alt_akrsatiriskonto], [alt_emtsatiriskonto], [alt_akrkdvtoplam], [alt_emtkdvtoplam],[odenentutar],[kalantutar],[ftr_crt],[ftr_sahip],[fiilitarih],[ftrdonem],[ftr_yazi],[ftr_ent1],[ftr_ent2],[ent_trh],[ent_ack],[ent_sahip],[sbid]) VALUES "
        ' Values follow the column list by position: after the six totals come seven zeros for the
        ' akr/emt sub-totals and odenentutar, then the grand total again as kalantutar, so
        ' odenentutar plus kalantutar equals alt_geneltoplam at insert. ftr_crt and ent_trh are
        ' today, fiilitarih repeats ftr_tarih, ftr_ent1, ftr_ent2 and ent_ack are 0, and
        ' @aciklama2 lands in ent_sahip.
        h2sql = "(" & "@chkod,@chad," & Trim(Str(CDbl(chguncelbky_) * 1)) & ",@ftrbaslik,@adres,@ilce,@il,@vd,@vn,@tckimlik,@ftr_no,@ftr_ozelkod,@ftr_ids,convert(datetime,@ftr_tarih,103), convert(datetime,@ftr_vade,103)," & Trim(Str(CDbl(alt_iskyuzde_) * 1)) & ",@plaka,@aciklama,@ftr_tur," & _
                Trim(Str(CDbl(alt_ara_) * 1)) & "," & Trim(Str(CDbl(alt_isktutar_) * 1)) & "," & Trim(Str(CDbl(alt_iskontolu_) * 1)) & "," & Trim(Str(CDbl(alt_kdv_) * 1)) & "," & Trim(Str(CDbl(alt_artieksi_) * 1)) & "," & Trim(Str(CDbl(alt_geneltoplam_) * 1)) & ",0,0,0,0,0,0,0," & Trim(Str(CDbl(alt_geneltoplam_) * 1)) & ",convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103),@ftr_sahip,convert(datetime,@ftr_tarih,103), '" & har_ay & "',@ftr_yazi,0,0,convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103),0,@aciklama2," & Trim(Str(CDbl(MDI1.lb_sube.Text) * 1)) & ")"

        Try
            cmdR1 = New SqlClient.SqlCommand(h1sql & h2sql, conS)
            cmdR1.Parameters.AddWithValue("@chkod", If(chkod_, ""))
            cmdR1.Parameters.AddWithValue("@chad", If(chad_, ""))
            cmdR1.Parameters.AddWithValue("@ftrbaslik", If(ftrbaslik_, ""))
            cmdR1.Parameters.AddWithValue("@adres", If(adres_, ""))
            cmdR1.Parameters.AddWithValue("@ilce", If(ilce_, ""))
            cmdR1.Parameters.AddWithValue("@il", If(il_, ""))
            cmdR1.Parameters.AddWithValue("@vd", If(vd_, ""))
            cmdR1.Parameters.AddWithValue("@vn", If(vn_, ""))
            cmdR1.Parameters.AddWithValue("@tckimlik", If(tckimlik_, ""))
            cmdR1.Parameters.AddWithValue("@ftr_no", If(ftr_no_, ""))
            cmdR1.Parameters.AddWithValue("@ftr_ozelkod", If(ftr_ozelkod_, ""))
            cmdR1.Parameters.AddWithValue("@ftr_ids", If(ftr_ids_, ""))
            cmdR1.Parameters.AddWithValue("@ftr_tarih", If(ftr_tarih_, ""))
            cmdR1.Parameters.AddWithValue("@ftr_vade", If(ftr_vade_, ""))
            cmdR1.Parameters.AddWithValue("@plaka", If(plaka_, ""))
            cmdR1.Parameters.AddWithValue("@aciklama", If(aciklama_, ""))
            cmdR1.Parameters.AddWithValue("@ftr_tur", If(ftr_tur_, ""))
            ' ftr_sahip comes from MDI1.lb_kullanici rather than from the arguments.
            cmdR1.Parameters.AddWithValue("@ftr_sahip", If(MDI1.lb_kullanici.Text, ""))
            cmdR1.Parameters.AddWithValue("@ftr_yazi", If(faturayazisal, ""))
            cmdR1.Parameters.AddWithValue("@aciklama2", If(aciklama2_, ""))
            cmdR1.ExecuteNonQuery()
            ' Set only after ExecuteNonQuery returns; later line inserts may still reset it to 0.
            int_fatmst = 1
        Catch ex As Exception
            int_fatmst = 0
            xmesaj("INS tbl_ftsstdmst", Err.Description, False)
        End Try

    End Sub

    ''' <summary>
    ''' Inserts one line into tbl_irsemtald. No status flag changes, so a failure is visible only
    ''' through xmesaj. ebarkod is written as 0.
    ''' </summary>
    Public Sub xirs_emt_detay(ByVal irs_ids_ As String, ByVal chkod_ As String, ByVal chad_ As String, ByVal irs_no_ As String, ByVal irs_tarih_ As String, ByVal stokkod_ As String, ByVal stokad_ As String, ByVal miktar_ As String, ByVal carpan_ As String, ByVal guncelalis_ As String, ByVal guncelsatis_ As String, ByVal guncelkdv_ As String)

        If Len(chad_) > 100 Then chad_ = chad_.Substring(0, 100)
        If Len(stokad_) > 100 Then stokad_ = stokad_.Substring(0, 100)

        h1sql = "INSERT INTO " & "[tbl_irsemtald] ([irs_ids],[chkod],[chad],[irs_no],[irs_tarih],[stokkod],[stokad],[miktar],[guncelalis],[guncelsatis],[guncelkdv],[ecarpan],[ebarkod],[sbid]) VALUES "
        ' The value order here is miktar, guncelalis, guncelsatis, guncelkdv, then carpan_ as
        ' ecarpan, which differs from the argument order, so a new column must be added at the
        ' same position in both lists.
        h2sql = "(" & "@irs_ids,@chkod,@chad,@irs_no,convert(datetime,@irs_tarih,103), @stokkod,@stokad," & Trim(Str(CDbl(miktar_) * 1)) & "," & Trim(Str(CDbl(guncelalis_) * 1)) & "," & Trim(Str(CDbl(guncelsatis_) * 1)) & "," & Trim(Str(CDbl(guncelkdv_) * 1)) & "," & Trim(Str(CDbl(carpan_) * 1)) & ",0," & Trim(Str(CDbl(MDI1.lb_sube.Text) * 1)) & ")"

        Try
            cmdR1 = New SqlClient.SqlCommand(h1sql & h2sql, conS)
            cmdR1.Parameters.AddWithValue("@irs_ids", If(irs_ids_, ""))
            cmdR1.Parameters.AddWithValue("@chkod", If(chkod_, ""))
            cmdR1.Parameters.AddWithValue("@chad", If(chad_, ""))
            cmdR1.Parameters.AddWithValue("@irs_no", If(irs_no_, ""))
            cmdR1.Parameters.AddWithValue("@irs_tarih", If(irs_tarih_, ""))
            cmdR1.Parameters.AddWithValue("@stokkod", If(stokkod_, ""))
            cmdR1.Parameters.AddWithValue("@stokad", If(stokad_, ""))
            cmdR1.ExecuteNonQuery()
        Catch ex As Exception
            xmesaj("INS tbl_irsemtald", Err.Description, False)
        End Try

    End Sub

    ''' <summary>
    ''' Inserts one line into tbl_irsakrald with the quantity as miktarlt plus its kesafet; miktarkg
    ''' is written as 0, not computed from the two, and no flag is changed.
    ''' </summary>
    Public Sub xirs_akr_detay(ByVal irs_ids_ As String, ByVal chkod_ As String, ByVal chad_ As String, ByVal irs_no_ As String, ByVal irs_tarih_ As String, ByVal stokkod_ As String, ByVal stokad_ As String, ByVal miktarlt_ As String, ByVal kesafet_ As String, ByVal guncelalis_ As String, ByVal guncelsatis_ As String, ByVal guncelkdv_ As String)

        If Len(chad_) > 100 Then chad_ = chad_.Substring(0, 100)
        If Len(stokad_) > 100 Then stokad_ = stokad_.Substring(0, 100)

        h1sql = "INSERT INTO " & "[tbl_irsakrald] ([irs_ids],[chkod],[chad],[irs_no],[irs_tarih],[stokkod],[stokad],[miktarlt],[kesafet],[miktarkg],[guncelalis],[guncelsatis],[guncelkdv],[sbid]) VALUES "
        ' sbid, as in every Sub here, is parsed from MDI1.lb_sube.Text, so a non-numeric branch
        ' label makes each insert throw before reaching its Try.
        h2sql = "(" & "@irs_ids,@chkod,@chad,@irs_no, convert(datetime,@irs_tarih,103), @stokkod,@stokad," & Trim(Str(CDbl(miktarlt_) * 1)) & "," & Trim(Str(CDbl(kesafet_) * 1)) & ",0," & Trim(Str(CDbl(guncelalis_) * 1)) & "," & Trim(Str(CDbl(guncelsatis_) * 1)) & "," & Trim(Str(CDbl(guncelkdv_) * 1)) & "," & Trim(Str(CDbl(MDI1.lb_sube.Text) * 1)) & ")"

        Try
            cmdR1 = New SqlClient.SqlCommand(h1sql & h2sql, conS)
            cmdR1.Parameters.AddWithValue("@irs_ids", If(irs_ids_, ""))
            cmdR1.Parameters.AddWithValue("@chkod", If(chkod_, ""))
            cmdR1.Parameters.AddWithValue("@chad", If(chad_, ""))
            cmdR1.Parameters.AddWithValue("@irs_no", If(irs_no_, ""))
            cmdR1.Parameters.AddWithValue("@irs_tarih", If(irs_tarih_, ""))
            cmdR1.Parameters.AddWithValue("@stokkod", If(stokkod_, ""))
            cmdR1.Parameters.AddWithValue("@stokad", If(stokad_, ""))
            cmdR1.ExecuteNonQuery()
        Catch ex As Exception
            xmesaj("INS tbl_irsakrald", Err.Description, False)
        End Try

    End Sub

    ''' <summary>
    ''' Inserts a delivery-note header into tbl_irsemtalm and reports the outcome in int_irsmst.
    ''' chguncelbky is fixed at 0, irs_crt is today, irs_sahip is MDI1.lb_kullanici, and irsdonem is
    ''' the two-digit month of irs_tarih_.
    ''' </summary>
    Public Sub xirs_emtia_M(ByVal chkod_ As String, ByVal chad_ As String, ByVal irs_no_ As String, ByVal irs_ozelkod_ As String, ByVal irs_tarih_ As String, ByVal irs_ids_ As String, ByVal aciklama_ As String, ByVal irs_tur_ As String, ByVal alt_miktar_ As String)
        If Len(chad_) > 150 Then chad_ = chad_.Substring(0, 150)
        If Len(aciklama_) > 100 Then aciklama_ = aciklama_.Substring(0, 100)

        Try
            ' Falling back to today affects only irsdonem; irs_tarih is bound as the raw string
            ' and converted with style 103.
            hartar = CDate(irs_tarih_)
        Catch ex As Exception
            hartar = Date.Today
        End Try

        har_ay = hartar.Month.ToString
        If Len(har_ay) < 2 Then har_ay = "0" & har_ay

        h1sql = "INSERT INTO " & "[tbl_irsemtalm] ([chkod],[chad],[chguncelbky],[irs_no],[irs_ozelkod],[irs_tarih],[irs_ids],[aciklama],[irs_tur],[alt_miktar],[irs_crt],[irs_sahip],[irsdonem],[sbid]) VALUES "
        h2sql = "(" & "@chkod,@chad,0,@irs_no,@irs_ozelkod, convert(datetime,@irs_tarih,103), @irs_ids,@aciklama,@irs_tur," & Trim(Str(CDbl(alt_miktar_) * 1)) & ", convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103),@irs_sahip,'" & har_ay & "'," & Trim(Str(CDbl(MDI1.lb_sube.Text) * 1)) & ")"

        Try
            cmdR1 = New SqlClient.SqlCommand(h1sql & h2sql, conS)
            cmdR1.Parameters.AddWithValue("@chkod", If(chkod_, ""))
            cmdR1.Parameters.AddWithValue("@chad", If(chad_, ""))
            cmdR1.Parameters.AddWithValue("@irs_no", If(irs_no_, ""))
            cmdR1.Parameters.AddWithValue("@irs_ozelkod", If(irs_ozelkod_, ""))
            cmdR1.Parameters.AddWithValue("@irs_tarih", If(irs_tarih_, ""))
            cmdR1.Parameters.AddWithValue("@irs_ids", If(irs_ids_, ""))
            cmdR1.Parameters.AddWithValue("@aciklama", If(aciklama_, ""))
            cmdR1.Parameters.AddWithValue("@irs_tur", If(irs_tur_, ""))
            cmdR1.Parameters.AddWithValue("@irs_sahip", If(MDI1.lb_kullanici.Text, ""))
            cmdR1.ExecuteNonQuery()
            ' int_irsmst is the only outcome signal for notes; the line inserts do not touch it.
            int_irsmst = 1
        Catch ex As Exception
            int_irsmst = 0
            xmesaj("INS tbl_irsemtalm", Err.Description, False)
        End Try

    End Sub

    ''' <summary>
    ''' Same sequence as xirs_emtia_M, but targets tbl_irsakralm, whose extra alt_kg column is
    ''' written as 0.
    ''' </summary>
    Public Sub xirs_akaryakit_M(ByVal chkod_ As String, ByVal chad_ As String, ByVal irs_no_ As String, ByVal irs_ozelkod_ As String, ByVal irs_tarih_ As String,
                                ByVal irs_ids_ As String, ByVal aciklama_ As String, ByVal irs_tur_ As String, ByVal alt_miktar_ As String)

        If Len(chad_) > 150 Then chad_ = chad_.Substring(0, 150)
        If Len(aciklama_) > 100 Then aciklama_ = aciklama_.Substring(0, 100)

        Try
            hartar = CDate(irs_tarih_)
        Catch ex As Exception
            hartar = Date.Today
        End Try

        har_ay = hartar.Month.ToString
        If Len(har_ay) < 2 Then har_ay = "0" & har_ay

        h1sql = "INSERT INTO " & "[tbl_irsakralm] ([chkod],[chad],[chguncelbky],[irs_no],[irs_ozelkod],[irs_tarih],[irs_ids],[aciklama],[irs_tur],[alt_miktar],[alt_kg],[irs_crt],[irs_sahip],[irsdonem],[sbid]) VALUES "
        h2sql = "(" & "@chkod,@chad,0,@irs_no,@irs_ozelkod,convert(datetime,@irs_tarih,103) , @irs_ids,@aciklama,@irs_tur," & Trim(Str(CDbl(alt_miktar_) * 1)) & ",0,convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103), @irs_sahip,'" & har_ay & "'," & Trim(Str(CDbl(MDI1.lb_sube.Text) * 1)) & ")"

        Try
            cmdR1 = New SqlClient.SqlCommand(h1sql & h2sql, conS)
            cmdR1.Parameters.AddWithValue("@chkod", If(chkod_, ""))
            cmdR1.Parameters.AddWithValue("@chad", If(chad_, ""))
            cmdR1.Parameters.AddWithValue("@irs_no", If(irs_no_, ""))
            cmdR1.Parameters.AddWithValue("@irs_ozelkod", If(irs_ozelkod_, ""))
            cmdR1.Parameters.AddWithValue("@irs_tarih", If(irs_tarih_, ""))
            cmdR1.Parameters.AddWithValue("@irs_ids", If(irs_ids_, ""))
            cmdR1.Parameters.AddWithValue("@aciklama", If(aciklama_, ""))
            cmdR1.Parameters.AddWithValue("@irs_tur", If(irs_tur_, ""))
            cmdR1.Parameters.AddWithValue("@irs_sahip", If(MDI1.lb_kullanici.Text, ""))
            cmdR1.ExecuteNonQuery()
            ' Shares int_irsmst with xirs_emtia_M, so the flag reflects whichever of the two ran
            ' last.
            int_irsmst = 1
        Catch ex As Exception
            int_irsmst = 0
            xmesaj("INS tbl_irsakralm", Err.Description, False)
        End Try

    End Sub

    ''' <summary>
    ''' Inserts an invoice header into tbl_ftrakralm that also carries the note's irs_no,
    ''' irs_ozelkod and irs_tarih plus alt_otvtutar and alt_masraf. Unlike xfatmaster_stdsatis it
    ''' clips chad to 100, not 150, writes no address, tax-office or ftr_yazi fields, and leaves
    ''' faturayazisal alone; it shares int_fatmst with that Sub.
    ''' </summary>
    Public Sub xfatmaster_ak(ByVal chkod_ As String, ByVal chad_ As String, ByVal chguncelbky_ As String, ByVal irs_no_ As String, ByVal irs_ozelkod_ As String, ByVal irs_tarih_ As String, ByVal ftr_no_ As String, ByVal ftr_tarih_ As String,
                              ByVal ftr_ozelkod_ As String, ByVal ftr_ids_ As String, ByVal ftr_vade_ As String, ByVal alt_iskyuzde_ As String, ByVal aciklama_ As String, ByVal ftr_tur_ As String,
                              ByVal alt_ara_ As String, ByVal alt_isktutar_ As String, ByVal alt_otvtutar_ As String, ByVal alt_iskontolu_ As String, ByVal alt_masraf_ As String, ByVal alt_kdv_ As String,
                              ByVal alt_artieksi_ As String, ByVal alt_geneltoplam_ As String)

        If Len(chad_) > 100 Then chad_ = chad_.Substring(0, 100)
        If Len(aciklama_) > 100 Then aciklama_ = aciklama_.Substring(0, 100)

        Try
            hartar = CDate(ftr_tarih_)
        Catch ex As Exception
            hartar = Date.Today
        End Try

        har_ay = hartar.Month.ToString
        If Len(har_ay) < 2 Then har_ay = "0" & har_ay

        h1sql = "INSERT INTO " & "[tbl_ftrakralm] ([chkod],[chad],[chguncelbky],[irs_no],[irs_ozelkod],[irs_tarih],[ftr_no],[ftr_tarih],[ftr_ozelkod],[ftr_ids],[ftr_vade],[alt_iskyuzde],[aciklama],[ftr_tur],[alt_ara],[alt_isktutar],[alt_otvtutar],[alt_iskontolu],[alt_masraf],[alt_kdv],[alt_artieksi],[alt_geneltoplam],[odenentutar],[kalantutar],[ftr_crt],[ftr_sahip],[fiilitarih],[ftrdonem],[sbid]) " & _
                  " VALUES "

        ' irs_tarih, ftr_tarih and ftr_vade each go through style 103. odenentutar is 0 and
        ' kalantutar repeats alt_geneltoplam, so a total of 1180 is stored as odenentutar 0 and
        ' kalantutar 1180.
        h2sql = "(" & "@chkod,@chad," & Trim(Str(CDbl(chguncelbky_) * 1)) & ",@irs_no,@irs_ozelkod,convert(datetime,@irs_tarih,103), @ftr_no,convert(datetime,@ftr_tarih,103), @ftr_ozelkod,@ftr_ids, convert(datetime,@ftr_vade,103), " & Trim(Str(CDbl(alt_iskyuzde_) * 1)) & ",@aciklama,@ftr_tur," & Trim(Str(CDbl(alt_ara_) * 1)) & "," & Trim(Str(CDbl(alt_isktutar_) * 1)) & "," & Trim(Str(CDbl(alt_otvtutar_) * 1)) & "," & Trim(Str(CDbl(alt_iskontolu_) * 1)) & "," & Trim(Str(CDbl(alt_masraf_) * 1)) & "," & Trim(Str(CDbl(alt_kdv_) * 1)) & "," & Trim(Str(CDbl(alt_artieksi_) * 1)) & "," & Trim(Str(CDbl(alt_geneltoplam_) * 1)) & ",0," & Trim(Str(CDbl(alt_geneltoplam_) * 1)) & ",convert(datetime,'" & System.DateTime.Today.ToShortDateString & "',103), @ftr_sahip, convert(datetime,@ftr_tarih,103) , '" & har_ay & "'," & Trim(Str(CDbl(MDI1.lb_sube.Text) * 1)) & ")"

        Try
            cmdR1 = New SqlClient.SqlCommand(h1sql & h2sql, conS)
            cmdR1.Parameters.AddWithValue("@chkod", If(chkod_, ""))
            cmdR1.Parameters.AddWithValue("@chad", If(chad_, ""))
            cmdR1.Parameters.AddWithValue("@irs_no", If(irs_no_, ""))
            cmdR1.Parameters.AddWithValue("@irs_ozelkod", If(irs_ozelkod_, ""))
            cmdR1.Parameters.AddWithValue("@irs_tarih", If(irs_tarih_, ""))
            cmdR1.Parameters.AddWithValue("@ftr_no", If(ftr_no_, ""))
            cmdR1.Parameters.AddWithValue("@ftr_tarih", If(ftr_tarih_, ""))
            cmdR1.Parameters.AddWithValue("@ftr_ozelkod", If(ftr_ozelkod_, ""))
            cmdR1.Parameters.AddWithValue("@ftr_ids", If(ftr_ids_, ""))
            cmdR1.Parameters.AddWithValue("@ftr_vade", If(ftr_vade_, ""))
            cmdR1.Parameters.AddWithValue("@aciklama", If(aciklama_, ""))
            cmdR1.Parameters.AddWithValue("@ftr_tur", If(ftr_tur_, ""))
            cmdR1.Parameters.AddWithValue("@ftr_sahip", If(MDI1.lb_kullanici.Text, ""))
            cmdR1.ExecuteNonQuery()
            int_fatmst = 1
        Catch ex As Exception
            int_fatmst = 0
            xmesaj("INS tbl_ftrakralm", Err.Description, False)
        End Try

    End Sub

End Module
