''' <summary>
''' Builds a net working-capital statement by filling five list views (stock groups, cash and bank,
''' cheques, current-account groups, personnel) from SQL queries, writing per-row values and keeping
''' running totals in module fields. start drives the flow: loaders first create the rows, then the
''' analysis methods query each row's figures, and finally the asset-side totals minus the
''' liability-side totals give the net figure shown and copied to MDI1. The totals live in String
''' fields that are turned into numbers by late-bound "* 1" arithmetic, and ingCount and ingPount
''' act as shared row indexes that consecutive loaders keep counting with when they append to the
''' same list. kayitislemler later writes the same rows and totals into report tables for printing.
''' </summary>
Public Class frm_netisletme
    ''' <summary>
    ''' ingCount indexes rows in lvstok, lvkasa and lvca, while ingPount indexes rows in lvcek and
    ''' lvpers; a loader that clears its list resets the counter, and a loader that appends
    ''' continues from it.
    ''' </summary>
    Dim ingCount As Decimal, ingPount As Decimal
    ''' <summary>
    ''' These String fields serve as numeric accumulators: "x * 1" converts the text to a number,
    ''' and assigning the sum back stores it as text again.
    ''' </summary>
    Dim mysql, rech_alacak, re_chborc, ag_miktoplam, ag_aldetoplam As String
    Dim ag_satdetoplam, a_alisdeger, a_satisdeger, eg_miktoplam As String
    Dim eg_aldetoplam, eg_satdetoplam, w_alcekler, w_kasalar, w_bankalar As String
    Dim w_e_stkaltop, w_a_stkaltop, w_carialtoplam, w_prstoplam, w_cariborctoplam, w_vercektoplam, gelekasarakam As String
    ''' <summary>
    ''' Loading only sizes the form; the figures appear only once start runs.
    ''' </summary>
    Private Sub frm_netisletme_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 593
        Me.Height = 456
    End Sub
    ''' <summary>
    ''' Copies each computed label to the same-named label on MDI1; any exception is discarded, so a
    ''' failure partway leaves the earlier labels copied and the later ones unchanged.
    ''' </summary>
    Sub mdiaktar()
        Try

            MDI1.Labelcatop.Text = Labelcatop.Text
            MDI1.Labelcbtop.Text = Labelcbtop.Text
            MDI1.Labelakalistop.Text = Labelakalistop.Text
            MDI1.Labelvercek1.Text = Labelvercek1.Text
            MDI1.Labelemalistop.Text = Labelemalistop.Text
            MDI1.Labelbnkal.Text = Labelbnkal.Text
            MDI1.Labelksalkur.Text = Labelksalkur.Text
            MDI1.Labelalcek1.Text = Labelalcek1.Text
            MDI1.Labelprstop.Text = Labelprstop.Text
            MDI1.Labelnet.Text = Labelnet.Text
        Catch ex As Exception


        End Try
    End Sub
    ''' <summary>
    ''' Call order matters: akgrpyukle clears lvstok before emtgrpyukle appends, kasalaryukle clears
    ''' lvkasa before bankalaryukle appends, and cekleryukle1 clears lvcek before cekleryukle2
    ''' appends. The analysis methods that follow read rows these loaders created.
    ''' </summary>
    Sub start()

        akgrpyukle()
        emtgrpyukle()
        kasalaryukle()
        bankalaryukle()
        ' Lets the form repaint between the batches of queries.
        Application.DoEvents()
        personelyukle()
        cekleryukle1()
        cekleryukle2()
        carigrpyukle()
        Application.DoEvents()
        ' Each analysis method exits early on an empty list without resetting its totals, so those
        ' totals keep their previous values.
        carigrupbilgilerial()
        stokgrupbilgilerial()
        kasanaliz()
        Label1.Text = Now.ToShortDateString & " Tarihli Net İşletme Sermayesi"
        '---------------------------------------------------
        Labelcatop.Text = paraformat(w_carialtoplam, "2", True)
        Labelakalistop.Text = paraformat(w_a_stkaltop, "2", True)
        Labelemalistop.Text = paraformat(w_e_stkaltop, "2", True)
        Labelbnkal.Text = paraformat(w_bankalar, "2", True)
        Labelksalkur.Text = paraformat(w_kasalar, "2", True)
        Labelalcek1.Text = paraformat(w_alcekler, "2", True)
        Labelprstop.Text = paraformat(w_prstoplam, "2", True)
        '--------------------------------------------------------------
        If w_cariborctoplam * 1 < 0 Then w_cariborctoplam = w_cariborctoplam * -1
        Labelcbtop.Text = paraformat(w_cariborctoplam, "2", True)
        Labelvercek1.Text = paraformat(w_vercektoplam, "2", True)
        '-----------------------------------------------------------------------
        Labelpozittop.Text = w_carialtoplam * 1 + _
                             w_a_stkaltop * 1 + _
                             w_e_stkaltop * 1 + _
                             w_bankalar * 1 + _
                             w_kasalar * 1 + _
                             w_alcekler * 1 + _
                             w_prstoplam * 1

        Labelnegattop.Text = w_cariborctoplam * 1 + _
                             w_vercektoplam * 1
        ' The net is computed from the still-unformatted label texts, so the formatting steps
        ' below must come after this line.
        Labelnet.Text = Labelpozittop.Text * 1 - Labelnegattop.Text

        Labelpozittop.Text = paraformat(Labelpozittop.Text, "2", True)
        Labelnegattop.Text = paraformat(Labelnegattop.Text, "2", True)
        Labelnet.Text = paraformat(Labelnet.Text, "2", True)
        ' Runs after formatting so MDI1 receives the formatted texts.
        mdiaktar()
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()
    End Sub
    ''' <summary>
    ''' For each "Kasa" row, fetches the balance for the code in column 1, replaces a value that
    ''' rakamkontrol rejects with "0", stores it unformatted in column 2 and adds it to w_kasalar.
    ''' "Banka" rows are skipped because bankalaryukle already added them to w_bankalar.
    ''' </summary>
    Sub kasanaliz()
        If lvkasa.Items.Count = 0 Then Exit Sub

        gelekasarakam = 0

        w_kasalar = "0"
        For xi As Integer = 0 To lvkasa.Items.Count - 1
            If lvkasa.Items(xi).Text = "Kasa" Then
                gelekasarakam = get_kasarakam(lvkasa.Items(xi).SubItems(1).Text)
                mm = rakamkontrol(gelekasarakam, False)
                If mm = 0 Then gelekasarakam = "0"
                lvkasa.Items(xi).SubItems(2).Text = gelekasarakam
                w_kasalar = w_kasalar * 1 + gelekasarakam * 1
            End If

        Next
    End Sub
    ''' <summary>
    ''' Works in two passes: the first queries each group's quantity, purchase value and sale value
    ''' into columns 1 to 3, routed by the "A"/"E" tag in column 4; the second sums the formatted
    ''' purchase-value text in column 2 into w_a_stkaltop or w_e_stkaltop by tag.
    ''' </summary>
    Sub stokgrupbilgilerial()
        If lvstok.Items.Count = 0 Then Exit Sub
        w_a_stkaltop = "0"
        w_e_stkaltop = "0"
        Dim i As Integer
        For i = 0 To lvstok.Items.Count - 1
            If lvstok.Items(i).SubItems(4).Text = "A" Then
                aktokgrpbilgial(lvstok.Items(i).Text, i * 1)
            ElseIf lvstok.Items(i).SubItems(4).Text = "E" Then
                emtokgrpbilgial(lvstok.Items(i).Text, i * 1)
            End If
        Next i

        For xAlma As Integer = 0 To lvstok.Items.Count - 1


            If lvstok.Items(xAlma).SubItems(4).Text = "A" Then
                w_a_stkaltop = w_a_stkaltop * 1 + lvstok.Items(xAlma).SubItems(2).Text * 1

            ElseIf lvstok.Items(xAlma).SubItems(4).Text = "E" Then
                w_e_stkaltop = w_e_stkaltop * 1 + lvstok.Items(xAlma).SubItems(2).Text * 1

            End If


        Next
    End Sub
    ''' <summary>
    ''' Sums one group's rows for the current branch with a positive quantity: quantity, quantity ×
    ''' purchase price and quantity × sale price, e.g. 3 units at 10 and 15 add 30 and 45. The three
    ''' sums are written into row satir_.
    ''' </summary>
    Sub emtokgrpbilgial(ByVal grp_ As String, ByVal satir_ As Integer)
        eg_miktoplam = "0"
        eg_aldetoplam = "0"
        eg_satdetoplam = "0"
        ' The group name is passed as a parameter; the branch id is converted to a number from
        ' MDI1.lb_sube and embedded in the text.
        mysql = "SELECT stk_ad , vitrinmiktar , alisfiyat ,  satisfiyat1 , emt_grp From tbl_emtstk where emt_grp = @grp and sbid =" & Trim(Str(MDI1.lb_sube.Text * 1)) & " and vitrinmiktar > 0 "
        Try

            cmd2S = New SqlClient.SqlCommand(mysql, conS)
            cmd2S.Parameters.AddWithValue("@grp", grp_)
            dread2S = cmd2S.ExecuteReader()
            Do While dread2S.Read()

                eg_miktoplam = eg_miktoplam * 1 + dread2S("vitrinmiktar").ToString * 1
                '-----------------------------------
                a_alisdeger = dread2S("vitrinmiktar").ToString * dread2S("alisfiyat").ToString
                eg_aldetoplam = eg_aldetoplam * 1 + a_alisdeger * 1
                '-----------------------------------
                a_satisdeger = dread2S("vitrinmiktar").ToString * dread2S("satisfiyat1").ToString
                eg_satdetoplam = eg_satdetoplam * 1 + a_satisdeger * 1
            Loop
            ' The reader must be closed because cmd2S and dread2S are shared with every other
            ' query on conS, and the next query needs the connection free of an open reader.
            dread2S.Close()
            cmd2S.Dispose()

        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try

        ' If a query fails partway, the partial sums still reach this point; any total that
        ' rakamkontrol rejects is written as "0".
        mm = rakamkontrol(eg_miktoplam, False)
        If mm = 0 Then eg_miktoplam = "0"

        mm = rakamkontrol(eg_aldetoplam, False)
        If mm = 0 Then eg_aldetoplam = "0"

        mm = rakamkontrol(eg_satdetoplam, False)
        If mm = 0 Then eg_satdetoplam = "0"

        lvstok.Items(satir_).SubItems(1).Text = paraformat(eg_miktoplam, "2", False)
        lvstok.Items(satir_).SubItems(2).Text = paraformat(eg_aldetoplam, "2", True)
        lvstok.Items(satir_).SubItems(3).Text = paraformat(eg_satdetoplam, "2", True)
    End Sub
    ''' <summary>
    ''' Same computation as emtokgrpbilgial, but it reads tbl_akrstk, uses miktar_lt as the quantity
    ''' and excludes rows whose prjkod is 'XR'.
    ''' </summary>
    Sub aktokgrpbilgial(ByVal grp_ As String, ByVal satir_ As Integer)
        ag_miktoplam = "0"
        ag_aldetoplam = "0"
        ag_satdetoplam = "0"
        mysql = "SELECT stk_ad , miktar_lt , alisfiyat ,  satisfiyat1 , akr_grp From tbl_akrstk where akr_grp = @grp and prjkod <> 'XR' and sbid =" & Trim(Str(MDI1.lb_sube.Text * 1)) & " and miktar_lt > 0 "
        Try

            cmd2S = New SqlClient.SqlCommand(mysql, conS)
            cmd2S.Parameters.AddWithValue("@grp", grp_)
            dread2S = cmd2S.ExecuteReader()
            Do While dread2S.Read()

                ag_miktoplam = ag_miktoplam * 1 + dread2S("miktar_lt").ToString * 1
                '-----------------------------------
                a_alisdeger = dread2S("miktar_lt").ToString * dread2S("alisfiyat").ToString
                ag_aldetoplam = ag_aldetoplam * 1 + a_alisdeger * 1
                '-----------------------------------
                a_satisdeger = dread2S("miktar_lt").ToString * dread2S("satisfiyat1").ToString
                ag_satdetoplam = ag_satdetoplam * 1 + a_satisdeger * 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()

        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()

        End Try

        mm = rakamkontrol(ag_miktoplam, False)
        If mm = 0 Then ag_miktoplam = "0"

        mm = rakamkontrol(ag_aldetoplam, False)
        If mm = 0 Then ag_aldetoplam = "0"

        mm = rakamkontrol(ag_satdetoplam, False)
        If mm = 0 Then ag_satdetoplam = "0"

        lvstok.Items(satir_).SubItems(1).Text = paraformat(ag_miktoplam, "2", False)
        lvstok.Items(satir_).SubItems(2).Text = paraformat(ag_aldetoplam, "2", True)
        lvstok.Items(satir_).SubItems(3).Text = paraformat(ag_satdetoplam, "2", True)

    End Sub
    ''' <summary>
    ''' For each current-account group, gets its receivable and debt from the helper functions. The
    ''' receivable is validated with the non-negative check and the debt with the check that allows
    ''' negatives, so the debt may be negative. Both values are formatted into columns 1 and 2, and
    ''' the raw values are summed.
    ''' </summary>
    Sub carigrupbilgilerial()
        If lvca.Items.Count = 0 Then Exit Sub
        w_carialtoplam = "0"
        w_cariborctoplam = "0"
        For i As Integer = 0 To lvca.Items.Count - 1
            rech_alacak = get_chgrup_alacagi(lvca.Items(i).Text)
            re_chborc = get_chgrup_borcu(lvca.Items(i).Text)

            mm = rakamkontrol(rech_alacak, False)
            If mm = 0 Then rech_alacak = "0"

            mm = rakamkontrol_NEg_olabilir(re_chborc, False)
            If mm = 0 Then re_chborc = "0"

            lvca.Items(i).SubItems(1).Text = paraformat(rech_alacak, "2", True)

            lvca.Items(i).SubItems(2).Text = paraformat(re_chborc, "2", True)

            w_carialtoplam = w_carialtoplam * 1 + rech_alacak * 1
            w_cariborctoplam = w_cariborctoplam * 1 + re_chborc * 1
        Next
    End Sub
    ''' <summary>
    ''' Clears lvca and adds one row per group with two "0" placeholders, so carigrupbilgilerial can
    ''' write columns 1 and 2.
    ''' </summary>
    Sub carigrpyukle()
        lvca.Items.Clear()
        ingCount = 0
        Try

            cmd2S = New SqlClient.SqlCommand("Select * From tbl_chgrp order by ch_grp", conS)
            dread2S = cmd2S.ExecuteReader()
            Do While dread2S.Read()
                lvca.Items.Add(dread2S("ch_grp").ToString(), 0)
                lvca.Items(Convert.ToInt32(ingCount)).SubItems.Add("0")
                '---
                lvca.Items(Convert.ToInt32(ingCount)).SubItems.Add("0")
                ingCount += 1
                '----

            Loop
            dread2S.Close()
            cmd2S.Dispose()

        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()

        End Try
    End Sub
    ''' <summary>
    ''' Appends to lvcek without clearing and continues ingPount from cekleryukle1. It adds at most
    ''' one row, because the query filters on a single cek_tur and groups by it. The row is tagged
    ''' "V", which kayitislemler uses to pick the issued-cheque table.
    ''' </summary>
    Sub cekleryukle2()
        mysql = "SELECT   SUM(tutar) AS baktoplam , cek_tur  From tbl_ycekmst WHERE cek_tur ='Verilen Yeni' GROUP BY cek_tur order by cek_tur"
        w_vercektoplam = "0"
        Try

            cmd2S = New SqlClient.SqlCommand(mysql, conS)
            dread2S = cmd2S.ExecuteReader()
            Do While dread2S.Read()
                lvcek.Items.Add(dread2S("cek_tur").ToString(), 0)

                lvcek.Items(Convert.ToInt32(ingPount)).SubItems.Add(paraformat(dread2S("baktoplam").ToString(), "2", True))
                lvcek.Items(Convert.ToInt32(ingPount)).SubItems.Add("V")

                w_vercektoplam = w_vercektoplam * 1 + dread2S("baktoplam").ToString * 1
                ingPount += 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()

        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()

        End Try
    End Sub
    ''' <summary>
    ''' Clears lvcek and resets ingPount, then adds up to two grouped rows for the two filtered
    ''' cheque types, each tagged "A" and added to w_alcekler.
    ''' </summary>
    Sub cekleryukle1()
        lvcek.Items.Clear()
        ingPount = 0
        w_alcekler = "0"
        mysql = "SELECT   SUM(tutar) AS baktoplam , cek_tur  From tbl_ycekmst WHERE cek_tur ='Portföy' or cek_tur ='Takasta' GROUP BY cek_tur order by cek_tur"
        Try

            cmd2S = New SqlClient.SqlCommand(mysql, conS)
            dread2S = cmd2S.ExecuteReader()
            Do While dread2S.Read()
                lvcek.Items.Add(dread2S("cek_tur").ToString(), 0)

                lvcek.Items(Convert.ToInt32(ingPount)).SubItems.Add(paraformat(dread2S("baktoplam").ToString(), "2", True))
                lvcek.Items(Convert.ToInt32(ingPount)).SubItems.Add("A")
                '-----------------------------------
                w_alcekler = w_alcekler * 1 + dread2S("baktoplam").ToString * 1
                ingPount += 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()

        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()

        End Try
    End Sub
    ''' <summary>
    ''' Groups active staff with a nonzero balance; ingPount is reset here only so the index matches
    ''' lvpers, which this method also clears.
    ''' </summary>
    Sub personelyukle()
        lvpers.Items.Clear()
        ingPount = 0
        w_prstoplam = "0"

        mysql = "SELECT prs_grp, SUM(prsbakiye) AS alacak_ From tbl_prsmst where durum ='Aktif' and prsbakiye <> 0 GROUP BY prs_grp order by prs_grp"
        Try

            cmd2S = New SqlClient.SqlCommand(mysql, conS)
            dread2S = cmd2S.ExecuteReader()
            Do While dread2S.Read()
                lvpers.Items.Add(dread2S("prs_grp").ToString(), 0)

                lvpers.Items(Convert.ToInt32(ingPount)).SubItems.Add(paraformat(dread2S("alacak_").ToString(), "2", True))
                '--------------------------------------------------------------

                w_prstoplam = w_prstoplam * 1 + dread2S("alacak_").ToString * 1

                ingPount += 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()

        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()

        End Try
    End Sub
    ''' <summary>
    ''' Appends "Banka" rows after the "Kasa" rows, continuing ingCount from kasalaryukle. Column 2
    ''' holds the account balance and column 3 the pos balance, and both are added to w_bankalar,
    ''' e.g. 1000 + 250 adds 1250. The hsp_bakiye filter applies per row before grouping.
    ''' </summary>
    Sub bankalaryukle()
        w_bankalar = "0"

        mysql = "SELECT  bnk_grp, sum(pos_bakiye) as postoplam, SUM(hsp_bakiye) AS baktoplam From tbl_bnkhsp WHERE hsp_bakiye <> 0 GROUP BY bnk_grp order by bnk_grp"
        Try

            cmd2S = New SqlClient.SqlCommand(mysql, conS)
            dread2S = cmd2S.ExecuteReader()
            Do While dread2S.Read()
                lvkasa.Items.Add("Banka", 0)

                lvkasa.Items(Convert.ToInt32(ingCount)).SubItems.Add(dread2S("bnk_grp").ToString())

                lvkasa.Items(Convert.ToInt32(ingCount)).SubItems.Add(paraformat(dread2S("baktoplam").ToString(), "2", True))

                lvkasa.Items(Convert.ToInt32(ingCount)).SubItems.Add(paraformat(dread2S("postoplam").ToString(), "2", True))

                w_bankalar = w_bankalar * 1 + (dread2S("baktoplam").ToString * 1 + dread2S("postoplam").ToString * 1)

                ingCount += 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()

        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()

        End Try
    End Sub
    ''' <summary>
    ''' Clears lvkasa and resets ingCount, then adds one "Kasa" row per code with "0" placeholders
    ''' in columns 2 and 3, so these rows have the same column count as the bank rows.
    ''' </summary>
    Sub kasalaryukle()
        lvkasa.Items.Clear()
        ingCount = 0
        Try

            cmd2S = New SqlClient.SqlCommand("Select ksa_kod From tbl_ksatan order by ksa_kod", conS)
            dread2S = cmd2S.ExecuteReader()
            Do While dread2S.Read()
                lvkasa.Items.Add("Kasa", 0)
                lvkasa.Items(Convert.ToInt32(ingCount)).SubItems.Add(dread2S("ksa_kod").ToString())
                lvkasa.Items(Convert.ToInt32(ingCount)).SubItems.Add("0")
                lvkasa.Items(Convert.ToInt32(ingCount)).SubItems.Add("0")
                ingCount += 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()

        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()

        End Try
    End Sub
    ''' <summary>
    ''' Does not clear lvstok; it appends after akgrpyukle's rows and continues ingCount. It uses
    ''' image index 1, a LightYellow background and the tag "E".
    ''' </summary>
    Sub emtgrpyukle()
        Try

            cmd2S = New SqlClient.SqlCommand("Select emt_grp From tbl_emtgrp WHERE sbid =" & MDI1.lb_sube.Text * 1 & " order by emt_grp", conS)
            dread2S = cmd2S.ExecuteReader()
            Do While dread2S.Read()
                lvstok.Items.Add(dread2S("emt_grp").ToString(), 1)
                lvstok.Items(Convert.ToInt32(ingCount)).SubItems.Add("0")
                lvstok.Items(Convert.ToInt32(ingCount)).SubItems.Add("0")
                lvstok.Items(Convert.ToInt32(ingCount)).SubItems.Add("0")
                lvstok.Items(Convert.ToInt32(ingCount)).SubItems.Add("E")
                lvstok.Items(Convert.ToInt32(ingCount)).BackColor = Color.LightYellow
                ingCount += 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()

        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()

        End Try
    End Sub

    ''' <summary>
    ''' Clears lvstok and resets ingCount, then adds each group with three "0" value columns and the
    ''' tag "A" in column 4.
    ''' </summary>
    Sub akgrpyukle()
        lvstok.Items.Clear()
        ingCount = 0
        Try

            cmd2S = New SqlClient.SqlCommand("Select akr_grp From tbl_akrgrp WHERE sbid =" & MDI1.lb_sube.Text * 1 & " order by akr_grp", conS)
            dread2S = cmd2S.ExecuteReader()
            Do While dread2S.Read()
                lvstok.Items.Add(dread2S("akr_grp").ToString(), 0)

                lvstok.Items(Convert.ToInt32(ingCount)).SubItems.Add("0")
                lvstok.Items(Convert.ToInt32(ingCount)).SubItems.Add("0")
                lvstok.Items(Convert.ToInt32(ingCount)).SubItems.Add("0")

                lvstok.Items(Convert.ToInt32(ingCount)).SubItems.Add("A")
                ingCount += 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()

        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()

        End Try
    End Sub

    ''' <summary>
    ''' Writes the current rows into the report tables before opening the report, then closes this
    ''' form.
    ''' </summary>
    Private Sub btnyazdir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyazdir.Click

        kayitislemler()
        Application.DoEvents()
        frm_report3.Show()
        frm_report3.rapor_yonetim3(2)
        Me.Close()
    End Sub
    ''' <summary>
    ''' For each section, empties the report tables with lis_siliver and then saves every list row,
    ''' routed by its tag or first column. Cash rows pass column 2 twice, and cheque rows pass
    ''' column 1 twice.
    ''' </summary>
    Sub kayitislemler()
        lis_siliver("rpr_nislakdrm")
        lis_siliver("rpr_nislemtdrm")

        If lvstok.Items.Count > 0 Then
            For nn As Integer = 0 To lvstok.Items.Count - 1
                With lvstok.Items(nn)
                    If .SubItems(4).Text = "A" Then
                        save_nis_akrg(.Text, .SubItems(1).Text, .SubItems(2).Text, .SubItems(3).Text, "01")
                    ElseIf .SubItems(4).Text = "E" Then
                        save_nis_emgrp(.Text, .SubItems(1).Text, .SubItems(2).Text, .SubItems(3).Text, "01")
                    End If
                End With
            Next
        End If


        lis_siliver("rpr_nislbnk")
        lis_siliver("rpr_nislksa")

        If lvkasa.Items.Count > 0 Then
            For nn As Integer = 0 To lvkasa.Items.Count - 1
                With lvkasa.Items(nn)
                    If .Text = "Banka" Then
                        save_nis_bnk(.SubItems(1).Text, .SubItems(2).Text, .SubItems(3).Text, "0", "01")
                    ElseIf .Text = "Kasa" Then
                        save_niskasa(.SubItems(1).Text, .SubItems(2).Text, .SubItems(2).Text, "0", "01")

                    End If
                End With
            Next
        End If
        lis_siliver("rpr_nislcekal")
        lis_siliver("rpr_nislcekver")
        If lvcek.Items.Count > 0 Then
            For nn As Integer = 0 To lvcek.Items.Count - 1
                With lvcek.Items(nn)
                    If .SubItems(2).Text = "A" Then
                        save_nis_cekal(.Text, .SubItems(1).Text, .SubItems(1).Text, "01")
                    ElseIf .SubItems(2).Text = "V" Then
                        save_nis_cekver(.Text, .SubItems(1).Text, .SubItems(1).Text, "01")
                    End If
                End With
            Next
        End If


        lis_siliver("rpr_nislchal")
        lis_siliver("rpr_nislchbo")
        If lvca.Items.Count > 0 Then
            For nn As Integer = 0 To lvca.Items.Count - 1
                save_nis_chal(lvca.Items(nn).Text, lvca.Items(nn).SubItems(1).Text, "01")
                save_nis_chborc(lvca.Items(nn).Text, lvca.Items(nn).SubItems(2).Text, "01")
            Next
        End If

        lis_siliver("rpr_nislprs")
        If lvpers.Items.Count > 0 Then
            For nn As Integer = 0 To lvpers.Items.Count - 1
                save_nis_pers(lvpers.Items(nn).Text, lvpers.Items(nn).SubItems(1).Text, "01")
            Next
        End If


        lis_siliver("rpr_nislmst")
        ' Saves the master row from the module totals, which hold values only after start has run;
        ' w_cariborctoplam is already positive by then.
        save_nis_master(1, w_carialtoplam, w_cariborctoplam, w_a_stkaltop, w_e_stkaltop, w_kasalar, w_bankalar, "0", w_prstoplam, w_alcekler, w_vercektoplam, Date.Today.ToShortDateString)

    End Sub
End Class
