''' <summary>
''' Computes late-payment charges on open current-account debts and then posts them. After a group,
''' class, charge card, record type and rates are chosen, listeyukle reads the open movements whose
''' due date falls between the two date pickers into lv1, each with its own charge, and adds one row
''' per account code to lvc. listetara then sums each account's charges into lvc and joins its
''' document numbers there. Saving walks lvc and, for each account, records one movement on the
''' account and a matching one on the charge card. Pressing Enter moves focus along the input fields
''' in a fixed order that ends on the list button.
''' </summary>
Public Class frm_chvadefarki
    Dim ingCount As Decimal
    ''' <summary>
    ''' Index of the lv1 row being filled. It is reset for each listing and advanced once per record
    ''' read.
    ''' </summary>
    Dim ingFount As Decimal
    ''' <summary>
    ''' Running totals are held as strings, and each use multiplies them by 1 to turn them back into
    ''' numbers.
    ''' </summary>
    Dim eskitoplam, yenitoplam, vftoplam As String
    ''' <summary>
    ''' Per-record values: days past the start date, month count, charge, and charge plus the
    ''' original debit.
    ''' </summary>
    Dim gecgun, gecay, vftutar, toplamborc As String
    Dim cariadi, yeniaciklama, yeniborc As String
    Dim STRSQL, yeniaciklama2 As String
    ''' <summary>
    ''' Two generated ids, shared by the pair of movements posted for one account.
    ''' </summary>
    Dim belgeno1, belgeno2 As String
    Dim lk As Integer
    ''' <summary>
    ''' Group and class ids resolved from the combo texts when a listing starts.
    ''' </summary>
    Dim gelgrpint, gelsnfint As Integer

    ''' <summary>
    ''' Fills the combos with their choices and sets the defaults. The date range starts today and
    ''' ends one month later.
    ''' </summary>
    Private Sub frm_chvadefarki_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = 1120

        cmbuygturu.Items.Clear()
        cmbuygturu.Items.Add("İşlem Tutarı Üzerinden")
        cmbuygturu.Items.Add("Kalan Tutar Üzerinden")
        cmbuygturu.SelectedIndex = 0

        GroupAA.Visible = False

        cmbgrp.Items.Clear()
        cmb_yuklechgrp(cmbgrp)

        ' If a date assignment fails it is ignored, and the picker keeps its current value.
        Try
            dtvade.Value = DateTime.Today
        Catch ex As Exception
        End Try

        Try
            dtyenivade.Value = dtvade.Value.AddMonths(1)
        Catch ex As Exception
        End Try

        cmbsnf.Items.Clear()
        cmbsnf.Items.Add("Tüm Sınıflar")
        cmbsnf.SelectedIndex = 0

        ' Index 0 limits rows to records whose type equals this text. Index 1 accepts any record
        ' with a positive debit.
        cmbfistur.Items.Clear()
        cmbfistur.Items.Add("Borç Fişi")
        cmbfistur.Items.Add("Tüm Borçlar")
        cmbfistur.SelectedIndex = 0

        ' Fills cmbvf. Leaving cmbvf with a value loads that card's code and rates.
        cmb_ggyukle_VadeFrk(cmbvf)
    End Sub
    ''' <summary>
    ''' Puts focus on the group combo. A focus failure is ignored.
    ''' </summary>
    Public Sub belirle_yeni()
        Try
            cmbgrp.Focus()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı", False)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Shows GroupAA and locks listing, saving, the filters and the list until Button2 reverses
    ''' every one of these settings.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        GroupAA.Visible = True
        Button1.Enabled = False
        btnkaydet.Enabled = False
        GroupBox1.Enabled = False
        lv1.Enabled = False
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        GroupAA.Visible = False
        Button1.Enabled = True
        btnkaydet.Enabled = True
        GroupBox1.Enabled = True
        lv1.Enabled = True
    End Sub
    Private Sub cmbgrp_GotFocus(sender As Object, e As EventArgs) Handles cmbgrp.GotFocus
        Label4.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' Enter moves on to the class combo, and Escape closes the form.
    ''' </summary>
    Private Sub cmbgrp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbgrp.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbsnf.Focus()
        ElseIf e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub
    Private Sub cmbsnf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbsnf.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbvf.Focus()
        End If
    End Sub
    Private Sub cmbvf_GotFocus(sender As Object, e As EventArgs) Handles cmbvf.GotFocus
        Label1.ForeColor = Color.Red
    End Sub
    Private Sub cmbvf_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbvf.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbfistur.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves on to the daily rate. The filter below also marks Enter as handled, so Enter
    ''' never reaches the text.
    ''' </summary>
    Private Sub txtaylikyuzde_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtaylikyuzde.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtgunlukyuzde.Focus()
        End If
        ' Only digits, backspace (code 8) and comma get through; every other key is swallowed.
        If Char.IsDigit(e.KeyChar) OrElse AscW(e.KeyChar) = 8 OrElse e.KeyChar = "," Then 'bir numara girildiğinde olacaklar...
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub txtgunlukyuzde_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtgunlukyuzde.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            dtvade.Focus()
        End If
        If Char.IsDigit(e.KeyChar) OrElse AscW(e.KeyChar) = 8 OrElse e.KeyChar = "," Then 'bir numara girildiğinde olacaklar...
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub dtvade_KeyPress(sender As Object, e As KeyPressEventArgs) Handles dtvade.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            dtyenivade.Focus()
        End If
    End Sub
    Private Sub dtyenivade_KeyPress(sender As Object, e As KeyPressEventArgs) Handles dtyenivade.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbuygturu.Focus()
        End If
    End Sub
    Private Sub cmbuygturu_GotFocus(sender As Object, e As EventArgs) Handles cmbuygturu.GotFocus
        Label7.ForeColor = Color.Red
    End Sub
    Private Sub cmbuygturu_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbuygturu.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnlistele.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Loads the selected card's code and rates whenever the combo is left with text in it.
    ''' </summary>
    Private Sub cmbvf_LostFocus(sender As Object, e As EventArgs) Handles cmbvf.LostFocus
        Label1.ForeColor = Color.Black
        If cmbvf.Text <> "" Then
            bilgial_vfkart()
        End If
    End Sub
    Private Sub cmbsnf_LostFocus(sender As Object, e As EventArgs) Handles cmbsnf.LostFocus
        Label4.ForeColor = Color.Black
    End Sub
    Private Sub cmbfistur_GotFocus(sender As Object, e As EventArgs) Handles cmbfistur.GotFocus
        Label2.ForeColor = Color.Red
    End Sub
    Private Sub cmbfistur_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbfistur.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtaylikyuzde.Focus()
        End If
    End Sub
    Private Sub cmbfistur_LostFocus(sender As Object, e As EventArgs) Handles cmbfistur.LostFocus
        Label2.ForeColor = Color.Black
    End Sub
    Private Sub cmbuygturu_LostFocus(sender As Object, e As EventArgs) Handles cmbuygturu.LostFocus
        Label7.ForeColor = Color.Black
    End Sub
    ''' <summary>
    ''' Lists the open movements only when a group, a class, a card and two non-zero rates are
    ''' present.
    ''' </summary>
    Private Sub btnlistele_Click(sender As Object, e As EventArgs) Handles btnlistele.Click
        If cmbgrp.Text = "" Or cmbsnf.Text = "" Or cmbvf.Text = "" Then
            MsgBox("Grup/sınıfr veya Vade Farkı Kartı Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If lblggkod.Text = "" Or lblggkod.Text = "0" Then
            MsgBox("Vade Farkı Kartı Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' When rakamkontrol gives 0, the text is replaced with "0" so that the "* 1" conversion
        ' below has a number to read.
        mm = rakamkontrol(txtaylikyuzde.Text, False)
        If mm = 0 Then
            txtaylikyuzde.Text = "0"
        End If
        mm = rakamkontrol(txtgunlukyuzde.Text, False)
        If mm = 0 Then
            txtgunlukyuzde.Text = "0"
        End If
        ' Both rates must be non-zero, although the charge is computed from the monthly rate
        ' alone.
        If txtaylikyuzde.Text * 1 = 0 Or txtgunlukyuzde.Text * 1 = 0 Then
            MsgBox("Vade Farkı Oranları !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        btnkaydet.Enabled = True

        ' listetara reads the lv1 and lvc rows that listeyukle fills, so this order is required.
        ' DoEvents lets the lists paint in between.
        listeyukle()
        Application.DoEvents()

        listetara()
    End Sub
    ''' <summary>
    ''' For each lvc account, scans every lv1 row with the same code. It joins column 5 (document
    ''' number) with commas and sums column 9 (formatted charge). For example, rows A1 and A2 with
    ''' charges 20,00 and 40,00 give 60 and "A1,A2, Nolu Borç Fişi İşlemlerinin Vade Farkı".
    ''' </summary>
    Sub listetara()
        If lvc.Items.Count = 0 Then Exit Sub
        If lv1.Items.Count = 0 Then Exit Sub

        pbbar.Maximum = lvc.Items.Count
        Application.DoEvents()

        For i As Integer = 0 To lvc.Items.Count - 1
            pbbar.Value = i
            Dim lvc_item As ListViewItem
            lvc_item = lvc.Items(i)

            yeniaciklama = ""
            yeniborc = 0
            For j As Integer = 0 To lv1.Items.Count - 1
                If lvc_item.Text = lv1.Items(j).Text Then
                    yeniaciklama = yeniaciklama & lv1.Items(j).SubItems(5).Text & ","
                    ' Multiplying by 1 turns the formatted charge text back into a number before
                    ' it is added.
                    yeniborc = (yeniborc * 1) + (lv1.Items(j).SubItems(9).Text * 1)
                End If
                ' The text and total are rewritten on every inner pass, so the values left after
                ' the last pass include every matching row.
                yeniaciklama2 = yeniaciklama & " Nolu " & cmbfistur.Text & " İşlemlerinin Vade Farkı"

                ' Longer descriptions keep their last 195 characters behind "... ", which gives
                ' 199 characters.
                If Len(yeniaciklama2) > 200 Then
                    yeniaciklama2 = "... " & Microsoft.VisualBasic.Right(yeniaciklama2, 195)
                End If

                lvc.Items(i).SubItems(2).Text = yeniaciklama2
                lvc.Items(i).SubItems(3).Text = yeniborc
            Next
        Next
    End Sub
    ''' <summary>
    ''' Clears both lists and the totals, then builds one of four queries from the record-type
    ''' choice and the class choice.
    ''' </summary>
    Sub listeyukle()
        lv1.Items.Clear()
        lvc.Items.Clear()
        ingFount = 0
        eskitoplam = 0
        yenitoplam = 0
        vftoplam = 0
        lk = 0
        ' Group and class ids are looked up by name. The class id is only used when a specific
        ' class is chosen.
        gelgrpint = get_chgrupint(cmbgrp.Text)
        gelsnfint = get_chsnfint(cmbgrp.Text, cmbsnf.Text)
        If cmbfistur.SelectedIndex = 0 Then
            If cmbsnf.Text = "Tüm Sınıflar" Then
                ' Every variant requires kalan above zero, the chosen group, and a due date
                ' between the pickers. Rows are sorted by account code. The dates come from
                ' ToShortDateString and are read with SQL Server style 103, which is
                ' day/month/year.
                STRSQL = "SELECT * FROM tbl_chhrk where islemtur='" & cmbfistur.Text & "' and kalan > 0 and grpint =" & gelgrpint & " and vadetarih Between convert(datetime,'" & dtvade.Value.ToShortDateString & "',103) and convert(datetime,'" & dtyenivade.Value.ToShortDateString & "',103) ORDER BY ch_kod ASC"
            Else
                STRSQL = "SELECT * FROM tbl_chhrk where islemtur='" & cmbfistur.Text & "' and kalan > 0 and grpint =" & gelgrpint & " and snfint =" & gelsnfint & " and vadetarih Between convert(datetime,'" & dtvade.Value.ToShortDateString & "',103) and convert(datetime,'" & dtyenivade.Value.ToShortDateString & "',103) ORDER BY ch_kod ASC"
            End If
        Else
            If cmbsnf.Text = "Tüm Sınıflar" Then
                STRSQL = "SELECT * FROM tbl_chhrk where borc > 0 and kalan > 0 and grpint =" & gelgrpint & " and vadetarih Between convert(datetime,'" & dtvade.Value.ToShortDateString & "',103) and convert(datetime,'" & dtyenivade.Value.ToShortDateString & "',103) ORDER BY ch_kod ASC"
            Else
                STRSQL = "SELECT * FROM tbl_chhrk where borc > 0 and kalan > 0 and grpint =" & gelgrpint & " and snfint =" & gelsnfint & " and vadetarih Between convert(datetime,'" & dtvade.Value.ToShortDateString & "',103) and convert(datetime,'" & dtyenivade.Value.ToShortDateString & "',103) ORDER BY ch_kod ASC"
            End If
        End If
        ' The query text is also copied into MDI1.txtjannot.
        My.Forms.MDI1.txtjannot.Text = STRSQL
        cmdR1 = New SqlClient.SqlCommand(STRSQL, conR)
        Try
            dread2S = cmdR1.ExecuteReader
            While dread2S.Read
                lk = lk + 1
                ' Looks up the account name for each record read.
                cariadi = get_chad_koddan(dread2S("ch_kod").ToString)

                lv1.Items.Add(dread2S("ch_kod").ToString)
                ' ingFount matches the index of the row just added, because lv1 was cleared and
                ' rows are added one per record.
                lv1.Items(CInt(ingFount)).SubItems.Add(cariadi)
                lv1.Items(CInt(ingFount)).SubItems.Add(dread2S("vadetarih").ToString)
                ' The first ten characters of the due date text, its date part, go into dtorg for
                ' the day count.
                dtorg.Value = dread2S("vadetarih").ToString.Substring(0, 10)

                ' Counts days from the start picker to this record's due date. Months are whole
                ' 30-day blocks plus one: 45 days gives 1.5, then 1, then 2, and 0 days gives 1.
                gecgun = DateDiff(DateInterval.Day, dtvade.Value, dtorg.Value)
                gecay = gecgun / 30
                gecay = Fix(gecay) + 1

                ' Charge = base / 100 × monthly rate × months. The base is borc or kalan,
                ' depending on cmbuygturu. Example: base 1000, rate 2, 2 months gives 40.
                If cmbuygturu.SelectedIndex = 0 Then
                    vftutar = ((dread2S("borc").ToString * 1) / 100) * (txtaylikyuzde.Text * 1) * gecay
                Else 'Kalan Tutar Üzerinden
                    vftutar = ((dread2S("kalan").ToString * 1) / 100) * (txtaylikyuzde.Text * 1) * gecay
                End If


                ' The new total always adds the charge to borc, whichever base was used: 1000 + 40
                ' = 1040.
                toplamborc = (vftutar * 1) + (dread2S("borc").ToString * 1)

                ' The column order matters. listetara reads column 5 (belgeno) and column 9
                ' (charge).
                lv1.Items(CInt(ingFount)).SubItems.Add(gecgun)
                lv1.Items(CInt(ingFount)).SubItems.Add(gecay)
                lv1.Items(CInt(ingFount)).SubItems.Add(dread2S("belgeno").ToString)
                lv1.Items(CInt(ingFount)).SubItems.Add(paraformat(dread2S("borc").ToString, "2", True))
                lv1.Items(CInt(ingFount)).SubItems.Add(dread2S("islemtur").ToString)
                lv1.Items(CInt(ingFount)).SubItems.Add(dread2S("belgeid").ToString)
                lv1.Items(CInt(ingFount)).SubItems.Add(paraformat(vftutar, "2", True))
                lv1.Items(CInt(ingFount)).SubItems.Add(paraformat(toplamborc, "2", True))
                'Fark tutarları lvc ye ekleme
                mm = 0
                ' lvcdevarmi sets mm to 1 when the code is already in lvc, so each account is
                ' added only once. The rows are sorted by code, so an account's rows arrive
                ' together.
                lvcdevarmi(dread2S("ch_kod").ToString)
                If mm = 0 Then
                    lvceye_ekle(dread2S("ch_kod").ToString, cariadi, gelgrpint, gelsnfint)
                End If
                ' Totals of the original debits, the new totals and the charges, summed over the
                ' records read.
                eskitoplam = (eskitoplam * 1) + (dread2S("borc").ToString * 1)
                yenitoplam = (yenitoplam * 1) + (toplamborc * 1)
                vftoplam = (vftoplam * 1) + (vftutar * 1)
                ingFount += 1
            End While
            dread2S.Close()
            cmdR1.Dispose()
        Catch ex As Exception
            ' On failure the reader is closed, saving is disabled and the error is shown. The rows
            ' already read stay in the lists, and the totals below cover them.
            dread2S.Close()
            cmdR1.Dispose()
            btnkaydet.Enabled = False
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

        ' The difference label is new total minus old total, which equals the sum of the charges.
        lblfissayi.Text = lv1.Items.Count
        Labeleborc.Text = paraformat((eskitoplam * 1), "2", True)
        Labelyborc.Text = paraformat((yenitoplam * 1), "2", True)
        Labelfark.Text = paraformat(((yenitoplam * 1) - (eskitoplam * 1)), "2", True)
    End Sub
    ''' <summary>
    ''' Sets mm to 1 when lvc already holds kod_, and to 0 otherwise.
    ''' </summary>
    Sub lvcdevarmi(ByVal kod_ As String)
        mm = 0
        If lvc.Items.Count = 0 Then
            mm = 0
            Exit Sub
        End If
        For gt As Integer = 0 To lvc.Items.Count - 1
            Dim lvs_item As ListViewItem
            lvs_item = Me.lvc.Items(gt)
            If lvs_item.Text = kod_ Then
                mm = 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Adds an account row with placeholders "-" and "0", which listetara replaces with the joined
    ''' description and the summed charge. Columns 4 and 5 keep the group and class ids for saving.
    ''' </summary>
    Sub lvceye_ekle(ByVal kod_ As String, ByVal ad_ As String, ByVal grpint_ As String, ByVal snfint_ As String)
        lvc.Items.Add(kod_)
        lvc.Items(lvc.Items.Count - 1).SubItems.Add(ad_)
        lvc.Items(lvc.Items.Count - 1).SubItems.Add("-")
        lvc.Items(lvc.Items.Count - 1).SubItems.Add("0")
        lvc.Items(lvc.Items.Count - 1).SubItems.Add(grpint_)
        lvc.Items(lvc.Items.Count - 1).SubItems.Add(snfint_)
    End Sub
    ''' <summary>
    ''' Reads the card by name through a parameter. The monthly rate comes from vadefarkyzd, and the
    ''' daily rate is that value divided by 20. If no row is found or the read fails, the code and
    ''' both rates become "0", which stops listing and saving at their checks.
    ''' </summary>
    Sub bilgial_vfkart()
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_ggmst where gg_ad = @gg_ad", conS)
            cmd2S.Parameters.AddWithValue("@gg_ad", cmbvf.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            lblggkod.Text = dread2S("gg_kod").ToString
            txtaylikyuzde.Text = paraformat(dread2S("vadefarkyzd").ToString * 1, "2", False)
            txtgunlukyuzde.Text = paraformat(dread2S("vadefarkyzd").ToString * 1 / 20, "2", False)
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblggkod.Text = "0"
            txtaylikyuzde.Text = "0"
            txtgunlukyuzde.Text = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Saving needs both lists filled, a card code and two non-zero rates.
    ''' </summary>
    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        If lv1.Items.Count = 0 Then Exit Sub
        If lvc.Items.Count = 0 Then Exit Sub

        If lblggkod.Text = "" Or lblggkod.Text = "0" Or cmbvf.Text = "" Then
            Exit Sub
        End If

        mm = rakamkontrol(txtaylikyuzde.Text, False)
        If mm = 0 Then
            txtaylikyuzde.Text = "0"
        End If

        mm = rakamkontrol(txtgunlukyuzde.Text, False)
        If mm = 0 Then
            txtgunlukyuzde.Text = "0"
        End If


        If txtaylikyuzde.Text * 1 = 0 Or txtgunlukyuzde.Text * 1 = 0 Then
            MsgBox("Vade Farkı Oranları !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Locks the form so the same listing cannot be posted twice. Button2 unlocks it.
        btnkaydet.Enabled = False
        GroupBox1.Enabled = False
        lv1.Enabled = False
        Button1.Enabled = False

        kayitislemler()

        MsgBox("Kayıt Başarılı !")
    End Sub
    ''' <summary>
    ''' Posts the movements for each lvc account, with the progress bar showing how many accounts
    ''' have been processed.
    ''' </summary>
    Sub kayitislemler()
        pbbar.Maximum = lvc.Items.Count
        Application.DoEvents()

        For i As Integer = 0 To lvc.Items.Count - 1
            Dim lvc_item As ListViewItem
            lvc_item = lvc.Items(i)
            pbbar.Value = i

            ' The two fresh ids go to the two calls in swapped order, so each movement points to
            ' the other. The account movement gets code "VDF" + month + index (March, i = 2 gives
            ' "VDF32"; Trim drops the leading space from Str). It carries column 3 as the fifth
            ' argument, dtyenivade as the due date, and the ids from columns 4 and 5.
            belgeno1 = sidolustur()
            belgeno2 = sidolustur()

            'C/H kartına işlensin
            mod_hareket.xcarihrk(lvc_item.Text, Now.ToString, "VDF" & Date.Today.Month.ToString & Trim(Str(i)), lvc_item.SubItems(2).Text, lvc_item.SubItems(3).Text, "0", "Vade Farkı", "Plakasız", "VDF", belgeno2, belgeno1, "0", "0", dtyenivade.Value, "0", "0", "1", lblggkod.Text, "0", "0", 0, 0, lvc_item.SubItems(4).Text * 1, lvc_item.SubItems(5).Text * 1, "Nakit", lvc_item.SubItems(3).Text, "1", "-", "0", "1", "-", "0", "1", "Vade Farkı : " & lblggkod.Text)
            ' The card movement that follows carries the same amount in its sixth argument and a
            ' description prefixed with the account code. It also takes the branch and a
            ' connection value from MDI1.
            Application.DoEvents()
            'Vade Farkı kartına işlensin
            mod_hareket.xgelgithrk(lblggkod.Text, Now.ToString, "VDF" & Date.Today.Month.ToString & Trim(Str(i)), lvc_item.Text & " Kodlu C/H " & lvc_item.SubItems(2).Text, "0", lvc_item.SubItems(3).Text, "Vade Farkı", "0", "C/H", belgeno1, belgeno2, "S.Fiyat-1", 0, My.Forms.MDI1.lb_sube.Text * 1, My.Forms.MDI1.lblstrCN.Text, True)
        Next

    End Sub
End Class
