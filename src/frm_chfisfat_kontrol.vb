' Lists a customer group's account movements for a date range and lets the user rewrite their
' document numbers. A listing run first fills lv1 with the group's accounts from tbl_chmst over
' conS, using the query text left in sqlex. It then calls one of the chfisleriekle routines for
' each account in lv1, and each appends rows from tbl_chhrk, read over conR, to lvf. The detail
' routine adds one row per movement, while the two summing routines add at most one placeholder
' row per account that carries only a debit total. All appending routines share inFCount as the
' index of the next lvf row, so callers reset it and clear lvf before a run. Checked rows can then
' be renumbered, which updates tbl_chhrk and tbl_pvrdvrsmst and relists.
Imports System.Data.SqlClient
Imports System.IO
Public Class frm_chfisfat_kontrol
    ''' <summary>
    ''' sqlex holds the master-table query chosen by a button handler, and chfisl_doldur reads it,
    ''' so it must be set before that call; aa1 and gelenbelgeno are working values of the
    ''' renumbering loop.
    ''' </summary>
    Dim sqlex, sqlFis, ce1sql, aa1, gelenbelgeno As String
    ''' <summary>
    ''' Indexes of the next row in lv1 and lvf; the append loops address each new row through them,
    ''' so each must equal its list's item count when a fill starts.
    ''' </summary>
    Dim ingCount, inFCount As Decimal
    Dim cmd2, cmd4, cmdR2 As SqlCommand
    Dim dread2, dread4 As SqlDataReader
    ''' <summary>
    ''' Loop index over lv1, shared by the three listing handlers.
    ''' </summary>
    Dim tty As Integer
    Private Sub frm_chfisfat_kontrol_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 1100
        Me.Height = 586
        ' The class combo starts with only the all-classes entry, which the listing handlers
        ' recognise by its first three letters "Tüm".
        Call cmb_yuklechgrp(cmbgrup)
        cmbsinif.Items.Clear()
        cmbsinif.Items.Add("Tüm Sınıflar")
        cmbsinif.SelectedIndex = 0
    End Sub
    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı", False)
        Me.Close()
    End Sub

    Private Sub cmbgrup_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbgrup.KeyPress
        ' Enter moves focus along group, class, start date, end date and the list button; marking
        ' the key handled keeps it from reaching the control.
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            cmbsinif.Focus()
        End If
    End Sub

    Private Sub cmbgrup_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbgrup.LostFocus
        ' Reloads the classes of the typed group, keeping "Tüm Sınıflar" as the first item.
        If cmbgrup.Text <> "" Then
            cmbsinif.Items.Clear()
            cmbsinif.Items.Add("Tüm Sınıflar")
            cmb_yuklechksnf(cmbsinif, cmbgrup.Text)
        End If
        ' With no class text, another all-classes entry is added and the first item selected, so
        ' the listing handlers always find a class text.
        If cmbsinif.Text = "" Then
            cmbsinif.Items.Add("Tüm Sınıflar")
            cmbsinif.SelectedIndex = 0
        End If
    End Sub

    Private Sub cmbsinif_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbsinif.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            dttarih1.Focus()
        End If
    End Sub

    Private Sub dttarih2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dttarih2.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            btnlistele.Focus()
        End If
    End Sub

    Private Sub dttarih1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dttarih1.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            dttarih2.Focus()
        End If
    End Sub

    Private Sub btnlistele_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlistele.Click
        Call lidoldur1()
    End Sub

    ''' <summary>
    ''' Detail listing: one lvf row per matching movement, either for every account of the group or,
    ''' when lblchkod is not "0", for that single account only.
    ''' </summary>
    Public Sub lidoldur1()
        lvf.Items.Clear()
        lv1.Items.Clear()
        ' The detail view shows the date, document number, plate, ftrno and due date columns that
        ' the summary handlers hide by setting their width to 0.
        lvf.Columns(0).Width = 102
        lvf.Columns(1).Width = 94
        lvf.Columns(3).Width = 100
        lvf.Columns(5).Width = 100
        lvf.Columns(6).Width = 90
        If cmbgrup.Text = "" Then
            MsgBox("Grup Seçimi !", MsgBoxStyle.Exclamation)
        Else
            ' A class starting with "Tüm" filters by group only. Unlike Button1 and Button2, this
            ' query never adds the tkvfslmt =0 condition.
            If cmbsinif.Text.Substring(0, 3) = "Tüm" Then
                sqlex = "Select * From tbl_chmst where ch_grp =@grp order by ch_ad"
            Else
                sqlex = "Select * From tbl_chmst where ch_grp =@grp and ch_snf =@snf  order by ch_ad"
            End If
            ' lblchkod "0" means no single account is chosen. If the group has no accounts, the
            ' method returns early with lvf left empty and the status text unchanged.
            If lblchkod.Text = "0" Then
                Call chfisl_doldur(cmbgrup.Text)
                If lv1.Items.Count = 0 Then
                    Exit Sub
                End If
            End If
            If lblchkod.Text = "0" Then
                inFCount = 0
                ' The bar's maximum is the account count, and its value follows the loop index.
                tprgbar.Maximum = lv1.Items.Count
                lvf.Items.Clear()
                For tty = 0 To lv1.Items.Count - 1
                    Call chfisleriekle2(lv1.Items(tty).Text, lv1.Items(tty).SubItems(1).Text)
                    tprgbar.Value = tty
                Next
            Else
                inFCount = 0
                Call chfisleriekle2(lblchkod.Text, lblchad.Text)
            End If
            ToolStripStatusLabel1.Text = lvf.Items.Count & " Fiş Listelendi.."
        End If
    End Sub

    ''' <summary>
    ''' Sums positive debits in the range, skipping 'Devir' movements. Grouping by ch_kod gives at
    ''' most one row, so an account with no such movement adds nothing.
    ''' </summary>
    Public Sub chfisleriekle4(ByVal chkod_ As String, ByVal chad_ As String)
        ' The dates are joined as text and parsed with SQL Server style 103 (day/month/year), so
        ' the short date format must give that order. For 01/03 to 31/03, the range runs from
        ' 00:00:01 on 1 March to 23:59:59 on 31 March.
        sqlFis = "Select sum(borc) as botoplam From tbl_chhrk where islemtur <> 'Devir' and ch_kod =@chkod and borc > 0 and Tarih between convert(datetime,'" + dttarih1.Value.ToShortDateString + " 00:00:01',103) and convert(datetime,'" + dttarih2.Value.ToShortDateString + " 23:59:59',103) group by ch_kod"
        Try
            cmd4 = New SqlCommand(sqlFis, conR)
            cmd4.Parameters.AddWithValue("@chkod", chkod_)
            dread4 = cmd4.ExecuteReader
            While dread4.Read
                ' The placeholder values keep the detail column positions: the total at index 2,
                ' "SUB" at 8, the code at 9 and the name at 10.
                lvf.Items.Add("00-00-0000")
                lvf.Items(CInt(inFCount)).SubItems.Add("0000") ' ybelgeno
                lvf.Items(CInt(inFCount)).SubItems.Add(paraformat(dread4("botoplam").ToString, "2", True)) 'yborc
                lvf.Items(CInt(inFCount)).SubItems.Add("-") 'Plaka
                lvf.Items(CInt(inFCount)).SubItems.Add("-") 'belgeid
                lvf.Items(CInt(inFCount)).SubItems.Add("-") 'ftrno
                lvf.Items(CInt(inFCount)).SubItems.Add("00-00-0000") 'Vadetarih
                lvf.Items(CInt(inFCount)).SubItems.Add("00") 'Iskontotutar
                lvf.Items(CInt(inFCount)).SubItems.Add("SUB")
                lvf.Items(CInt(inFCount)).SubItems.Add(chkod_)
                lvf.Items(CInt(inFCount)).SubItems.Add(chad_)
                inFCount += 1
            End While
            dread4.Close()
            cmd4.Dispose()
        Catch ex As Exception
            ' The error text is shown only while a marker file exists; otherwise the failure
            ' passes silently and the account adds no row.
            If File.Exists("C:\Ati\IXVOZA\ATI\test.txt") Then
                MsgBox(Err.Description)
            End If
            dread4.Close()
            cmd4.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same filter as the detail default (ftrno '0', islemtur ending in the six characters
    ''' 'ç Fişi'), but returns one debit total per account.
    ''' </summary>
    Public Sub chfisleriekle3(ByVal chkod_ As String, ByVal chad_ As String)
        sqlFis = "Select sum(borc) as botoplam From tbl_chhrk where ch_kod =@chkod and ftrno ='0' and right(islemtur,6) ='ç Fişi' and Tarih between convert(datetime,'" + dttarih1.Value.ToShortDateString + " 00:00:01',103) and convert(datetime,'" + dttarih2.Value.ToShortDateString + " 23:59:59',103) group by ch_kod"
        Try
            cmd4 = New SqlCommand(sqlFis, conR)
            cmd4.Parameters.AddWithValue("@chkod", chkod_)
            dread4 = cmd4.ExecuteReader
            While dread4.Read
                lvf.Items.Add("00-00-0000")
                lvf.Items(CInt(inFCount)).SubItems.Add("0000") ' ybelgeno
                lvf.Items(CInt(inFCount)).SubItems.Add(paraformat(dread4("botoplam").ToString, "2", True)) 'yborc
                lvf.Items(CInt(inFCount)).SubItems.Add("-") 'Plaka
                lvf.Items(CInt(inFCount)).SubItems.Add("-") 'belgeid
                lvf.Items(CInt(inFCount)).SubItems.Add("-") 'ftrno
                lvf.Items(CInt(inFCount)).SubItems.Add("00-00-0000") 'Vadetarih
                lvf.Items(CInt(inFCount)).SubItems.Add("00") 'Iskontotutar
                lvf.Items(CInt(inFCount)).SubItems.Add("SUB")
                lvf.Items(CInt(inFCount)).SubItems.Add(chkod_)
                lvf.Items(CInt(inFCount)).SubItems.Add(chad_)
                inFCount += 1
            End While
            dread4.Close()
            cmd4.Dispose()
        Catch ex As Exception
            If File.Exists("C:\Ati\IXVOZA\ATI\test.txt") Then
                MsgBox(Err.Description)
            End If
            dread4.Close()
            cmd4.Dispose()
        End Try
    End Sub

    Public Sub chfisleriekle2(ByVal chkod_ As String, ByVal chad_ As String)
        ' With chk_tamko checked, the ftrno ='0' condition is dropped, so movements are listed
        ' whatever their ftrno.
        If chk_tamko.Checked = False Then
            sqlFis = "Select * From tbl_chhrk where ch_kod =@chkod and ftrno ='0' and right(islemtur,6) ='ç Fişi' and Tarih between convert(datetime,'" + dttarih1.Value.ToShortDateString + " 00:00:01',103) and convert(datetime,'" + dttarih2.Value.ToShortDateString + " 23:59:59',103) order by tarih"
        Else
            sqlFis = "Select * From tbl_chhrk where ch_kod =@chkod and right(islemtur,6) ='ç Fişi' and Tarih between convert(datetime,'" + dttarih1.Value.ToShortDateString + " 00:00:01',103) and convert(datetime,'" + dttarih2.Value.ToShortDateString + " 23:59:59',103) order by tarih"
        End If
        Try
            cmd4 = New SqlCommand(sqlFis, conR)
            cmd4.Parameters.AddWithValue("@chkod", chkod_)
            dread4 = cmd4.ExecuteReader
            While dread4.Read
                ' The tarih and vadetarih texts are cut to their first 10 characters, which is the
                ' date part in the default format.
                lvf.Items.Add(dread4("tarih").ToString.Substring(0, 10))
                lvf.Items(CInt(inFCount)).SubItems.Add(dread4("belgeno").ToString) ' ybelgeno
                lvf.Items(CInt(inFCount)).SubItems.Add(paraformat(dread4("borc").ToString, "2", True)) 'yborc
                lvf.Items(CInt(inFCount)).SubItems.Add(dread4("ch_plaka").ToString) 'Plaka
                lvf.Items(CInt(inFCount)).SubItems.Add(dread4("belgeid").ToString) 'belgeid
                lvf.Items(CInt(inFCount)).SubItems.Add(dread4("ftrno").ToString) 'ftrno
                lvf.Items(CInt(inFCount)).SubItems.Add(dread4("vadetarih").ToString.Substring(0, 10)) 'Vadetarih
                lvf.Items(CInt(inFCount)).SubItems.Add(dread4("iskontotutar").ToString) 'Iskontotutar
                lvf.Items(CInt(inFCount)).SubItems.Add("SUB")
                lvf.Items(CInt(inFCount)).SubItems.Add(dread4("ch_kod").ToString)
                lvf.Items(CInt(inFCount)).SubItems.Add(chad_)
                inFCount += 1
            End While
            dread4.Close()
            cmd4.Dispose()
        Catch ex As Exception
            ' A failure partway through a row leaves a half-filled item at index inFCount.
            ' Removing it keeps inFCount equal to the item count, so the next account's rows land
            ' at the right index.
            If lvf.Items.Count > CInt(inFCount) Then lvf.Items.RemoveAt(CInt(inFCount))
            If File.Exists("C:\Ati\IXVOZA\ATI\test.txt") Then
                MsgBox(Err.Description)
            End If
            dread4.Close()
            cmd4.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Loads the code and name of every account returned by sqlex into lv1, over conS.
    ''' </summary>
    Sub chfisl_doldur(ByVal grup_ As String)
        Dim mstc As String
        Try
            ingCount = 0
            cmd2 = New SqlCommand(sqlex, conS)
            cmd2.Parameters.AddWithValue("@grp", grup_)
            ' @snf is always supplied; only the query text in sqlex decides whether it is used.
            cmd2.Parameters.AddWithValue("@snf", cmbsinif.Text)
            dread2 = cmd2.ExecuteReader
            While dread2.Read
                mstc = dread2("ch_kod").ToString
                ' The item text is the account code and sub-item 1 is the name; the listing loops
                ' read both.
                lv1.Items.Add(mstc, 0)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2("ch_ad").ToString)
                ingCount += 1
            End While
            dread2.Close()
            cmd2.Dispose()
        Catch ex As System.Exception
            MsgBox(Err.Description)
            If dread2 IsNot Nothing Then dread2.Close()
            If cmd2 IsNot Nothing Then cmd2.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Per-account totals of movements with ftrno '0', listed through chfisleriekle3.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        lv1.Items.Clear()
        lvf.Columns(0).Width = 0
        lvf.Columns(1).Width = 0
        lvf.Columns(3).Width = 0
        lvf.Columns(5).Width = 0
        lvf.Columns(6).Width = 0
        If cmbgrup.Text = "" Then
            MsgBox("Grup Seçimi !", MsgBoxStyle.Exclamation)
        Else
            If cmbsinif.Text.Substring(0, 3) = "Tüm" Then
                sqlex = "Select * From tbl_chmst where ch_grp =@grp order by ch_ad"
            Else
                ' The tkvfslmt =0 condition is applied only when a specific class is chosen.
                sqlex = "Select * From tbl_chmst where tkvfslmt =0 and ch_grp =@grp and ch_snf =@snf  order by ch_ad"
            End If
            If lblchkod.Text = "0" Then
                Call chfisl_doldur(cmbgrup.Text)
                If lv1.Items.Count = 0 Then
                    Exit Sub
                End If
            End If
            If lblchkod.Text = "0" Then
                inFCount = 0
                tprgbar.Maximum = lv1.Items.Count
                lvf.Items.Clear()
                For tty = 0 To lv1.Items.Count - 1
                    Call chfisleriekle3(lv1.Items(tty).Text, lv1.Items(tty).SubItems(1).Text)
                    tprgbar.Value = tty
                Next
                ' The status count is set only in the whole-group branch.
                ToolStripStatusLabel1.Text = lvf.Items.Count & " Kayıt Listelendi.."
            Else
                inFCount = 0
                lvf.Items.Clear()
                Call chfisleriekle3(lblchkod.Text, lblchad.Text)
            End If
        End If
    End Sub

    Private Sub cmexcele_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmexcele.Click
        Call aktarxls(lvf, Me.Text, True)
    End Sub

    ''' <summary>
    ''' Totals of positive non-'Devir' debits. lblchkod is not checked here, so this always lists
    ''' the whole group.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        lv1.Items.Clear()
        lvf.Columns(0).Width = 0
        lvf.Columns(1).Width = 0
        lvf.Columns(3).Width = 0
        lvf.Columns(5).Width = 0
        lvf.Columns(6).Width = 0
        If cmbgrup.Text = "" Then
            MsgBox("Grup Seçimi !", MsgBoxStyle.Exclamation)
        Else
            If cmbsinif.Text.Substring(0, 3) = "Tüm" Then
                sqlex = "Select * From tbl_chmst where ch_grp =@grp order by ch_ad"
            Else
                sqlex = "Select * From tbl_chmst where tkvfslmt =0 and ch_grp =@grp and ch_snf =@snf  order by ch_ad"
            End If
            Call chfisl_doldur(cmbgrup.Text)
            If lv1.Items.Count = 0 Then
                Exit Sub
            End If
            inFCount = 0
            tprgbar.Maximum = lv1.Items.Count
            lvf.Items.Clear()
            For tty = 0 To lv1.Items.Count - 1
                Call chfisleriekle4(lv1.Items(tty).Text, lv1.Items(tty).SubItems(1).Text)
                tprgbar.Value = tty
            Next
            ToolStripStatusLabel1.Text = lvf.Items.Count & " Kayıt Listelendi.."
        End If
    End Sub

    ''' <summary>
    ''' Rewrites belgeno for every checked lvf row, then relists.
    ''' </summary>
    Private Sub cmmbelnoduz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmbelnoduz.Click
        If lvf.Items.Count = 0 Then
            Exit Sub
        End If
        aa1 = sidolustur()
        ' All rows in one run share this prefix: the last 3 characters of what sidolustur returns.
        aa1 = Microsoft.VisualBasic.Right(aa1, 3)
        For i As Integer = 0 To lvf.Items.Count - 1
            gelenbelgeno = lvf.Items(i).SubItems(1).Text
            ' Example: with prefix "123", belgeno "A000000000000000XY" (18 characters) and i = 5,
            ' the name is cut to "A000000000000000". Str(5) gives " 5" and Trim leaves "5", so the
            ' result is "123A0000000000000005".
            If Len(gelenbelgeno) > 16 Then gelenbelgeno = gelenbelgeno.Substring(0, 16)
            If lvf.Items(i).Checked = True Then
                ' Sub-item 4 is belgeid and sub-item 9 is ch_kod. The suffix is the row index over
                ' all rows, so unchecked rows leave gaps in the numbering.
                Call puch_ch_hrkbelgeno(lvf.Items(i).SubItems(4).Text, lvf.Items(i).SubItems(9).Text, aa1 + gelenbelgeno + Trim(Str(i)))
            End If
        Next
        ' Shown after the loop whatever happened; update failures are reported separately inside
        ' puch_ch_hrkbelgeno.
        MsgBox("İşlem Başarılı !")
        ' Relisting goes through the detail path, which also restores the column widths.
        Call lidoldur1()
    End Sub

    ''' <summary>
    ''' Runs two separate updates on different connections with no shared transaction; if the first
    ''' fails, the error is logged and shown, and the second still runs.
    ''' </summary>
    Public Sub puch_ch_hrkbelgeno(ByVal belgeid_ As String, ByVal chkod_ As String, ByVal yenibelgeno_ As String)
        ce1sql = "UPDATE tbl_chhrk SET belgeno =@belgeno where ch_kod =@chkod and belgeid =@belgeid"
        Try
            cmdR1 = New SqlCommand(ce1sql, conR)
            cmdR1.Parameters.AddWithValue("@belgeno", yenibelgeno_)
            cmdR1.Parameters.AddWithValue("@chkod", chkod_)
            cmdR1.Parameters.AddWithValue("@belgeid", belgeid_)
            cmdR1.ExecuteNonQuery()
        Catch ex As Exception
            xmesaj("UPT tbl_chhrk PUSH BLGNO DZ", Err.Description, False)
            MsgBox(Err.Description)
        End Try
        ' tbl_pvrdvrsmst is matched by chkod and by fisid, using the same belgeid.
        ce1sql = "UPDATE tbl_pvrdvrsmst SET belgeno =@belgeno where chkod =@chkod and fisid =@belgeid"
        Try
            cmdR2 = New SqlCommand(ce1sql, conS)
            cmdR2.Parameters.AddWithValue("@belgeno", yenibelgeno_)
            cmdR2.Parameters.AddWithValue("@chkod", chkod_)
            cmdR2.Parameters.AddWithValue("@belgeid", belgeid_)
            cmdR2.ExecuteNonQuery()
        Catch ex As Exception
            xmesaj("UPT tbl_pvrdvrsmst PUSH BLGNO DZ", Err.Description, False)
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Checks every lvf row so the renumbering applies to all of them.
    ''' </summary>
    Private Sub cmmsectum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmsectum.Click
        If lvf.Items.Count = 0 Then
            Exit Sub
        End If
        For i As Integer = 0 To lvf.Items.Count - 1
            lvf.Items(i).Checked = True
        Next
    End Sub

    ''' <summary>
    ''' Unchecks every lvf row.
    ''' </summary>
    Private Sub cmmsechicbiri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmsechicbiri.Click
        If lvf.Items.Count = 0 Then
            Exit Sub
        End If
        For i As Integer = 0 To lvf.Items.Count - 1
            lvf.Items(i).Checked = False
        Next
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Resetting to "0" makes the listings process the whole group again.
        lblchkod.Text = "0"
        lblchad.Text = "0"
    End Sub

    Private Sub btnchsec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnchsec.Click
        ' Shows frm_aracari and passes "FFKON" to its belirle method.
        frm_aracari.Show()
        frm_aracari.belirle("FFKON")
    End Sub
End Class
