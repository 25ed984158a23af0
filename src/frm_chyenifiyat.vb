' Re-prices the lines of stored customer account slips against current stock sale prices and
' writes the new amounts back to the database. ilkyukleme builds lvs, the price list, from the
' fuel and goods stock tables. btnlistele then fills lvc with the chosen accounts, lv1 with their
' slips in the date range and lvdetay with each slip's lines, where each line gets an accepted
' price and amount and the old and new debit and credit totals go to the labels. btnkaydet updates
' the detail rows, then the slip rows, then books the total difference through xgelgithrk, reading
' only what the list views hold from the last listing. The shared command and reader objects are
' used by one query at a time and closed before the next one opens.
Imports System.Data.SqlClient

Public Class frm_chyenifiyat
    ''' <summary>
    ''' ingCount is the next row index for lvs and lvc, ingFount for lv1 and ingDount for lvdetay.
    ''' Each must equal its list's item count so that Items(index) after Items.Add addresses the new
    ''' row, which is why each is reset together with Items.Clear. ingFount runs across all accounts
    ''' of one listing, and ingDount runs across all slips.
    ''' </summary>
    Dim ingCount, ingFount, ingDount As Integer
    ''' <summary>
    ''' Totals and prices are kept as strings and converted with CDbl at every step, so they are
    ''' parsed and rebuilt with the current culture's number format. Each is reset to "0" before the
    ''' pass that fills it.
    ''' </summary>
    Dim gelenchkod, borctoplam, alacaktoplam, _
    gelenyenifiyat, kabulfiyat, kabultutar, eskiBRCtoplam, yeniBRCtoplam, eskiALCtoplam, yeniALCtoplam, fiskabultutar As String
    ''' <summary>
    ''' Holds the UPDATE text built by push_fismaster or push_fischhdetay just before it is
    ''' executed.
    ''' </summary>
    Dim a1sql As String

    ''' <summary>
    ''' Load only seeds the filter controls. The price list and class combo are filled by
    ''' ilkyukleme, and hver_stkfiyat returns "0" for every code until that has run.
    ''' </summary>
    Private Sub frm_chyenifiyat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 1120
        Me.Height = 610
        ' The card code copied here is what btnkaydet rejects when it is "0" or empty, and what
        ' gelir_gideryaz books the difference against.
        lblffkart.Text = MDI1.Labelffg.Text
        cmbfistur.Items.Clear()
        cmbfistur.Items.Add("Borç Fişi")
        cmbfistur.Items.Add("Alacak Fişi")
        ' The selected index decides which difference btnkaydet checks. The text itself is passed
        ' as @islemtur in fisdoldur, so it must match the islemtur values stored in tbl_chhrk.
        cmbfistur.SelectedIndex = 0
        cmbfiyat.Items.Clear()
        cmbfiyat.Items.Add("Satış Fiyatı-1")
        cmbfiyat.Items.Add("Satış Fiyatı-2")
        ' Index 0 makes hver_stkfiyat read sale price 1 (lvs column 2); any other index reads
        ' price 2 (column 3).
        cmbfiyat.SelectedIndex = 0
        cmbstoktur.Items.Clear()
        cmbstoktur.Items.Add("Akaryakıt")
        cmbstoktur.Items.Add("Tümü")
        ' Index 0 sends every detail line through the price list in fisdetayyukle. Index 1 keeps
        ' the stored price for lines whose satirtur is "E".
        cmbstoktur.SelectedIndex = 0
        cmbgrp.Items.Clear()
        cmb_yuklechgrp(cmbgrp)
        ' The assignments sit in Try blocks because a DateTimePicker throws when a value falls
        ' outside its MinDate/MaxDate. The default range runs from one month back to today.
        Try
            dttarih2.Value = DateTime.Today
        Catch ex As Exception
        End Try
        Try
            dttarih1.Value = dttarih2.Value.AddMonths(-1)
        Catch ex As Exception
        End Try
        ' Only the all-accounts entry is offered until the class combo loses focus and
        ' cariyuklecomboya fills the names.
        cmbch.Items.Clear()
        cmbch.Items.Add("Tüm Cari Hesaplar")
        cmbch.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Must run before listing: it resets the class combo and builds lvs, which every later price
    ''' lookup scans.
    ''' </summary>
    Public Sub ilkyukleme()
        cmbsnf.Items.Clear()
        cmbsnf.Items.Add("Tüm Sınıflar")
        cmbsnf.SelectedIndex = 0
        stokdoldur()
        Try
            cmbgrp.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fuel stock rows with prjkod other than 'XR' come first, tagged "A", then goods rows tagged
    ''' "E". Each row holds code, name, price 1, price 2 and the tag. Prices are stored as text
    ''' formatted to four decimals. Because hver_stkfiyat keeps the last match, a code present in
    ''' both tables resolves to its goods row.
    ''' </summary>
    Public Sub stokdoldur()
        lvs.Items.Clear()
        ingCount = 0
        Try
            cmd2S = New SqlCommand("Select * From tbl_akrstk where prjkod <> 'XR' order by stk_kod", conS)
            dread2S = cmd2S.ExecuteReader

            While dread2S.Read

                lvs.Items.Add(dread2S("stk_kod").ToString)
                lvs.Items(ingCount).SubItems.Add(dread2S("stk_ad").ToString)
                lvs.Items(ingCount).SubItems.Add(paraformat(dread2S("satisfiyat1").ToString, "4", False))
                lvs.Items(ingCount).SubItems.Add(paraformat(dread2S("satisfiyat2").ToString, "4", False))
                lvs.Items(ingCount).SubItems.Add("A")
                ingCount = ingCount + 1
            End While
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try

        Try
            cmd2S = New SqlCommand("Select * From tbl_emtstk order by stk_kod", conS)
            dread2S = cmd2S.ExecuteReader

            While dread2S.Read

                lvs.Items.Add(dread2S("stk_kod").ToString)
                lvs.Items(ingCount).SubItems.Add(dread2S("stk_ad").ToString)
                lvs.Items(ingCount).SubItems.Add(paraformat(dread2S("satisfiyat1").ToString, "4", False))
                lvs.Items(ingCount).SubItems.Add(paraformat(dread2S("satisfiyat2").ToString, "4", False))
                lvs.Items(ingCount).SubItems.Add("E")
                ingCount = ingCount + 1
            End While
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı..", False)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter walks focus along a fixed chain of filter controls that ends on btnlistele. Leaving
    ''' the group and class combos on the way fires their LostFocus handlers, which refill the
    ''' dependent combos. Escape here closes the form.
    ''' </summary>
    Private Sub cmbgrp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbgrp.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            cmbsnf.Focus()
        ElseIf e.KeyChar = ChrW(Keys.Escape) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub cmbsnf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbsnf.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            cmbch.Focus()
        End If
    End Sub

    Private Sub cmbch_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbch.GotFocus
        tl_mesaj.Text = "F7 > Cari Bul / Ekle"
    End Sub

    ''' <summary>
    ''' F7 here and btnxc1 both open frm_aracari, passing the key "CHYFYTX".
    ''' </summary>
    Private Sub cmbch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbch.KeyDown
        If e.KeyCode = Keys.F7 Then
            frm_aracari.Show()
            frm_aracari.belirle("CHYFYTX")
        End If
    End Sub

    Private Sub cmbch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbch.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            cmbfistur.Focus()
        End If
    End Sub

    Private Sub cmbfistur_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbfistur.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            cmbfiyat.Focus()
        End If
    End Sub

    Private Sub cmbfiyat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbfiyat.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            dttarih1.Focus()
        End If
    End Sub

    Private Sub dttarih1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dttarih1.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            dttarih2.Focus()
        End If
    End Sub

    Private Sub dttarih2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dttarih2.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            cmbstoktur.Focus()
        End If
    End Sub

    Private Sub cmbstoktur_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbstoktur.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            btnlistele.Focus()
        End If
    End Sub

    ''' <summary>
    ''' An empty group leaves the class list as it was. Otherwise the list is rebuilt with the
    ''' all-classes entry first, followed by what cmb_yuklechksnf adds for the group.
    ''' </summary>
    Private Sub cmbgrp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbgrp.LostFocus
        If cmbgrp.Text <> "" Then
            cmbsnf.Items.Clear()
            cmbsnf.Items.Add("Tüm Sınıflar")
            cmb_yuklechksnf(cmbsnf, cmbgrp.Text)
        End If
    End Sub

    ''' <summary>
    ''' Each time the class combo loses focus with text, the account names are queried again, which
    ''' also resets the account choice to the all-accounts entry.
    ''' </summary>
    Private Sub cmbsnf_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbsnf.LostFocus
        If cmbsnf.Text <> "" Then
            cariyuklecomboya()
        End If
    End Sub

    Public Sub cariyuklecomboya()
        cmbch.Items.Clear()
        cmbch.Items.Add("Tüm Cari Hesaplar")
        If cmbsnf.Text = "Tüm Sınıflar" Then
            cmdR1 = New SqlCommand("Select ch_ad from tbl_chmst where ch_grp = @grp order by ch_ad", conR)
        Else
            cmdR1 = New SqlCommand("Select ch_ad from tbl_chmst where ch_grp = @grp and ch_snf = @snf order by ch_ad", conR)
        End If
        cmdR1.Parameters.AddWithValue("@grp", cmbgrp.Text)
        cmdR1.Parameters.AddWithValue("@snf", cmbsnf.Text)

        chhdolkdur(cmbch)
    End Sub

    ''' <summary>
    ''' Fills lvc with one row per account to process: code, name, the selected group text, class
    ''' and "0". A specific account is matched by name alone, regardless of group and class, and the
    ''' group column always shows the combo text.
    ''' </summary>
    Public Sub caridoldur2()
        lvc.Items.Clear()
        ingCount = 0
        If cmbch.Text = "Tüm Cari Hesaplar" Then
            If cmbsnf.Text = "Tüm Sınıflar" Then
                cmd2S = New SqlCommand("Select * from tbl_chmst where ch_grp = @grp order by ch_ad", conR)
            Else
                cmd2S = New SqlCommand("Select * from tbl_chmst where ch_grp = @grp and ch_snf = @snf order by ch_ad", conR)
            End If
        Else
            cmd2S = New SqlCommand("Select * from tbl_chmst where ch_ad = @ad", conR)
        End If
        cmd2S.Parameters.AddWithValue("@grp", cmbgrp.Text)
        cmd2S.Parameters.AddWithValue("@snf", cmbsnf.Text)
        cmd2S.Parameters.AddWithValue("@ad", cmbch.Text)
        ' The reader goes into dread2S, which fisdoldur reuses afterwards, so it is closed here
        ' before btnlistele starts the slip loop.
        Try
            dread2S = cmd2S.ExecuteReader
            While dread2S.Read
                lvc.Items.Add(dread2S("ch_kod").ToString)
                lvc.Items(ingCount).SubItems.Add(dread2S("ch_ad").ToString)
                lvc.Items(ingCount).SubItems.Add(cmbgrp.Text)
                lvc.Items(ingCount).SubItems.Add(dread2S("ch_snf").ToString)
                lvc.Items(ingCount).SubItems.Add("0")
                ingCount = ingCount + 1
            End While
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Runs whatever query cmdR1 currently holds, so cariyuklecomboya must set cmdR1 first. After
    ''' the names are added, the text is reset to the first item. On an empty combo that index
    ''' throws, and the error is swallowed.
    ''' </summary>
    Public Sub chhdolkdur(ByVal cmb_ As ComboBox)
        Try
            dreadR1 = cmdR1.ExecuteReader
            While dreadR1.Read
                cmb_.Items.Add(dreadR1("ch_ad").ToString)
            End While
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch ex1 As Exception
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Listing runs in a fixed order: validate the filters, build lvc, add every account's slips to
    ''' lv1 with the old totals, then let detaylandir price every line. Labelaltfark and
    ''' Labelaltfark2 are the new minus old debit and credit totals, the values btnkaydet checks and
    ''' gelir_gideryaz books. Example: an old debit total of 1,200.00 and a new one of 1,250.00 give
    ''' a debit difference of 50.00.
    ''' </summary>
    Private Sub btnlistele_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlistele.Click
        tl_mesaj.Text = "İşlem Bekleniyor.."
        If cmbgrp.Text = "" Or cmbsnf.Text = "" Or cmbch.Text = "" Then
            MsgBox("Cari Grup/Sınıf/Ünvan Seçimi !", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Exit Sub
        Else
            ' Reset so that, when no slips are found and detaylandir returns at once, the
            ' new-debit total used in the difference is 0.
            Labelyborc.Text = "0"
            caridoldur2()
            ingFount = 0
            ' With no matching accounts the previous listing stays on screen, since lv1 and
            ' lvdetay are cleared only after this check.
            If lvc.Items.Count = 0 Then
                MsgBox("Kriterlere Uygun Cari Hesap Kaydı Yok !", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                Exit Sub
            Else
                lv1.Items.Clear()
                lvdetay.Items.Clear()
                pbbar.Maximum = lvc.Items.Count
                ingFount = 0
                borctoplam = "0"
                alacaktoplam = "0"
                Application.DoEvents()
                Dim ivir As Integer
                ' pbbar.Value runs from 0 to Count-1 inside the loop and is set to Maximum
                ' afterwards, so it never leaves the bar's range.
                For ivir = 0 To lvc.Items.Count - 1
                    pbbar.Value = ivir
                    fisdoldur(lvc.Items(ivir).Text)
                Next
                pbbar.Value = pbbar.Maximum
                lblfissayi.Text = lv1.Items.Count
                ' When slips were found, detaylandir overwrites these old totals with sums over
                ' the detail lines of the listed slips.
                Labeleborc.Text = paraformat(borctoplam, "2", True)
                Labelealacak.Text = paraformat(alacaktoplam, "2", True)
                detaylandir()
                ' Both differences parse the formatted label text back with CDbl, so paraformat's
                ' output must be readable by CDbl under the current culture.
                Labelaltfark.Text = paraformat(CDbl(Labelyborc.Text) * 1 - CDbl(Labeleborc.Text) * 1, "2", True)
                Labelaltfark2.Text = paraformat(CDbl(Labelyalacak.Text) * 1 - CDbl(Labelealacak.Text) * 1, "2", True)
                If lv1.Items.Count = 0 Then Exit Sub
                Dim ivr As Integer
                ' After pricing, each slip's three stored stock codes (columns 13, 15, 17) get the
                ' current list price in the column that follows each one (14, 16, 18).
                ' master_update writes these back when chk_ekack is unchecked.
                For ivr = 0 To lv1.Items.Count - 1
                    lv1.Items(ivr).SubItems(14).Text = hver_stkfiyat(lv1.Items(ivr).SubItems(13).Text)
                    lv1.Items(ivr).SubItems(16).Text = hver_stkfiyat(lv1.Items(ivr).SubItems(15).Text)
                    lv1.Items(ivr).SubItems(18).Text = hver_stkfiyat(lv1.Items(ivr).SubItems(17).Text)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds lvdetay from scratch: all four totals and the detail counter are reset. Each slip
    ''' is unmarked and its running total cleared, so fisdetayyukle starts it at zero. The slip's
    ''' account, document id (column 8) and slip type (column 6) select its lines and classify them.
    ''' </summary>
    Public Sub detaylandir()
        If lv1.Items.Count = 0 Then Exit Sub
        eskiBRCtoplam = "0"
        yeniBRCtoplam = "0"
        eskiALCtoplam = "0"
        yeniALCtoplam = "0"
        lvdetay.Items.Clear()
        ingDount = 0
        Dim ivir As Integer
        For ivir = 0 To lv1.Items.Count - 1
            lv1.Items(ivir).SubItems(12).Text = "0"
            lv1.Items(ivir).Checked = False
            fiskabultutar = "0"
            fisdetayyukle(lv1.Items(ivir).Text, lv1.Items(ivir).SubItems(8).Text, ivir, lv1.Items(ivir).SubItems(6).Text)
        Next
    End Sub

    ''' <summary>
    ''' A linear scan of lvs in which the last row whose code matches wins, and an unknown code
    ''' gives "0". The result is the formatted text held in lvs.
    ''' </summary>
    Function hver_stkfiyat(ByVal kod_ As String) As String
        hver_stkfiyat = "0" 'bulunamadı
        Dim ivir As Integer
        For ivir = 0 To lvs.Items.Count - 1
            If kod_ = lvs.Items(ivir).Text Then
                If cmbfiyat.SelectedIndex = 0 Then
                    hver_stkfiyat = lvs.Items(ivir).SubItems(2).Text
                Else
                    hver_stkfiyat = lvs.Items(ivir).SubItems(3).Text
                End If
            End If
        Next
    End Function

    ''' <summary>
    ''' Adds one lvdetay row per line of the slip, in columns 0 to 8: document id, stock code, name,
    ''' quantity, old unit price, old amount, accepted price, accepted amount and account code.
    ''' detay_update reads these columns back. The first four characters of the slip type decide
    ''' whether amounts count as debit or credit, so the type must be at least four characters long.
    ''' </summary>
    Sub fisdetayyukle(ByVal chkod_ As String, ByVal fisid_ As String, ByVal sira_ As Integer, ByVal belgeturu_ As String)
        cmd3S = New SqlCommand("SELECT * FROM tbl_chhdt where chkod = @chkod and belgeid = @belgeid", conR)
        cmd3S.Parameters.AddWithValue("@chkod", chkod_)
        cmd3S.Parameters.AddWithValue("@belgeid", fisid_)
        Try
            dread3S = cmd3S.ExecuteReader

            While dread3S.Read
                lvdetay.Items.Add(fisid_)
                lvdetay.Items(ingDount).SubItems.Add(dread3S("stk_kod").ToString)
                lvdetay.Items(ingDount).SubItems.Add(dread3S("sad").ToString)
                lvdetay.Items(ingDount).SubItems.Add(dread3S("miktar").ToString)
                lvdetay.Items(ingDount).SubItems.Add(dread3S("birimfiyat").ToString)
                lvdetay.Items(ingDount).SubItems.Add(dread3S("tutar").ToString)
                If belgeturu_.Substring(0, 4) = "Borç" Then
                    eskiBRCtoplam = CDbl(eskiBRCtoplam) * 1 + CDbl(dread3S("tutar").ToString) * 1
                Else
                    eskiALCtoplam = CDbl(eskiALCtoplam) * 1 + CDbl(dread3S("tutar").ToString) * 1
                End If
                ' Index 0 prices every line from the list. Index 1 keeps the stored unit price of
                ' lines whose satirtur is "E" and looks up the rest.
                If cmbstoktur.SelectedIndex = 0 Then
                    gelenyenifiyat = hver_stkfiyat(dread3S("stk_kod").ToString)
                Else
                    If dread3S("satirtur").ToString = "E" Then
                        gelenyenifiyat = dread3S("birimfiyat").ToString
                    Else
                        gelenyenifiyat = hver_stkfiyat(dread3S("stk_kod").ToString)
                    End If
                End If
                ' Example with chk_artan checked: 10 units at an old price of 5.20 and a list
                ' price of 5.50 accept 5.50, giving an amount of 55. With a list price of 5.00,
                ' the old 5.20 is kept and the amount is 52. Unchecked, the list price is taken as
                ' it is, including the "0" returned for a code not in lvs.
                kabulfiyat = "0"
                If gelenyenifiyat = "*" Then  'geçici uygulama
                    kabulfiyat = dread3S("birimfiyat").ToString
                Else
                    'gelenyenifiyat = 0 ise,yeni hizmettir,geçici uygulama
                    If chk_artan.Checked Then
                        If CDbl(gelenyenifiyat) * 1 > CDbl(dread3S("birimfiyat").ToString) * 1 Then
                            kabulfiyat = CDbl(gelenyenifiyat) * 1
                        Else
                            kabulfiyat = CDbl(dread3S("birimfiyat").ToString) * 1
                        End If
                    Else
                        kabulfiyat = CDbl(gelenyenifiyat) * 1
                    End If
                End If
                ' The accepted amount is quantity times accepted price, with no rounding applied
                ' here; paraformat formats it only when totals are shown.
                kabultutar = CDbl(dread3S("miktar").ToString) * CDbl(kabulfiyat)
                lvdetay.Items(ingDount).SubItems.Add(CDbl(kabulfiyat) * 1)
                lvdetay.Items(ingDount).SubItems.Add(CDbl(kabultutar) * 1)
                lvdetay.Items(ingDount).SubItems.Add(chkod_)
                If belgeturu_.Substring(0, 4) = "Borç" Then
                    yeniBRCtoplam = CDbl(yeniBRCtoplam) * 1 + CDbl(kabultutar) * 1
                Else
                    yeniALCtoplam = CDbl(yeniALCtoplam) * 1 + CDbl(kabultutar) * 1
                End If
                ' fiskabultutar accumulates the slip's new total and is cleared by detaylandir
                ' before each slip. Any line that is read also marks the slip as repriced and
                ' checks it.
                fiskabultutar = CDbl(kabultutar) * 1 + CDbl(fiskabultutar) * 1
                'fisin içinde en az bir kalem yeni fiyat uygulandığına göre !
                lv1.Items(sira_).SubItems(12).Text = "1"
                lv1.Items(sira_).Checked = True
                ingDount = ingDount + 1
            End While
            dread3S.Close()
            cmd3S.Dispose()
        Catch ex As Exception
            ' A read failure marks the slip pink and unchecked. A half-filled line is removed, full
            ' lines already added to lvdetay for it stay in the list, and detay_update writes every
            ' lvdetay row.
            If lvdetay.Items.Count > ingDount Then lvdetay.Items.RemoveAt(ingDount)
            lv1.Items(sira_).SubItems(12).Text = "0"
            lv1.Items(sira_).Checked = False
            lv1.Items(sira_).BackColor = Color.LightPink
            dread3S.Close()
            cmd3S.Dispose()
        End Try
        ' The slip's new total goes to column 10 for a debit slip or column 11 for a credit slip,
        ' formatted by paraformat with "3". The other column keeps the "0" set by fisdoldur, and
        ' master_update writes both.
        If belgeturu_.Substring(0, 4) = "Borç" Then
            lv1.Items(sira_).SubItems(10).Text = paraformat(CDbl(fiskabultutar) * 1, "3", True)
        Else
            lv1.Items(sira_).SubItems(11).Text = paraformat(CDbl(fiskabultutar) * 1, "3", True)
        End If
        ' The labels are rewritten after every slip, so once detaylandir finishes they show totals
        ' over all the slips.
        Labelyborc.Text = paraformat(yeniBRCtoplam, "2", True)
        Labelyalacak.Text = paraformat(yeniALCtoplam, "2", True)
        tl_mesaj.Text = lv1.Items.Count & " Adet Fiş ve " & lvdetay.Items.Count & " Fiş Detayı Listelendi."
        Labeleborc.Text = paraformat(eskiBRCtoplam, "2", True)
        Labelealacak.Text = paraformat(eskiALCtoplam, "2", True)
    End Sub

    ''' <summary>
    ''' Adds the account's slips of the chosen type within the date range to lv1. The end date is
    ''' inclusive because rows are compared against the start of the following day: a range ending
    ''' on the 15th keeps any time on the 15th. chkodeme limits the rows to kalan &gt; 0, and
    ''' chkvade to due dates of today or later. The dates are inserted as text and convert style 103
    ''' reads them as day/month/year, so the machine's date format must put the day first.
    ''' </summary>
    Sub fisdoldur(ByVal chkod_ As String)
        If chkodeme.Checked = False Then
            If chkvade.Checked = True Then
                cmdR1 = New SqlCommand("Select * from tbl_chhrk where ch_kod = @chkod and vadetarih >= convert(datetime,'" & Date.Today.ToShortDateString & "',103) and islemtur = @islemtur and tarih >= convert(datetime,'" & dttarih1.Value & "',103) and tarih < convert(datetime,'" & dttarih2.Value.Date.AddDays(1) & "',103) ORDER BY tarih ASC", conR)
            Else
                cmdR1 = New SqlCommand("Select * from tbl_chhrk where ch_kod = @chkod and islemtur = @islemtur and tarih >= convert(datetime,'" & dttarih1.Value & "',103) and tarih < convert(datetime,'" & dttarih2.Value.Date.AddDays(1) & "',103) ORDER BY tarih ASC", conR)
            End If
        Else
            If chkvade.Checked = True Then
                cmdR1 = New SqlCommand("Select * from tbl_chhrk where kalan > 0 and ch_kod = @chkod and vadetarih >= convert(datetime,'" & Date.Today.ToShortDateString & "',103) and islemtur = @islemtur and tarih >= convert(datetime,'" & dttarih1.Value & "',103) and tarih < convert(datetime,'" & dttarih2.Value.Date.AddDays(1) & "',103) ORDER BY tarih ASC", conR)
            Else
                cmdR1 = New SqlCommand("Select * from tbl_chhrk where kalan > 0 and ch_kod = @chkod and islemtur = @islemtur and tarih >= convert(datetime,'" & dttarih1.Value & "',103) and tarih < convert(datetime,'" & dttarih2.Value.Date.AddDays(1) & "',103) ORDER BY tarih ASC", conR)
            End If
        End If
        cmdR1.Parameters.AddWithValue("@chkod", chkod_)
        cmdR1.Parameters.AddWithValue("@islemtur", cmbfistur.Text)
        Try
            ' dread2S can be reused here because caridoldur2 closed it before the slip loop began.
            dread2S = cmdR1.ExecuteReader

            While dread2S.Read

                lv1.Items.Add(dread2S("ch_kod").ToString)
                ' The date and due date are cut as text to their first 16 and 10 characters. A
                ' shorter value throws, and the catch drops the half-built row.
                lv1.Items(ingFount).SubItems.Add(dread2S("tarih").ToString.Substring(0, 16))
                lv1.Items(ingFount).SubItems.Add(dread2S("belgeno").ToString)
                lv1.Items(ingFount).SubItems.Add(dread2S("aciklama").ToString)
                ' borctoplam and alacaktoplam cover every slip of every account in this listing
                ' and are reset only in btnlistele.
                borctoplam = CDbl(borctoplam) * 1 + CDbl(dread2S("borc").ToString) * 1
                alacaktoplam = CDbl(alacaktoplam) * 1 + CDbl(dread2S("alacak").ToString) * 1
                lv1.Items(ingFount).SubItems.Add(paraformat(dread2S("borc").ToString, "4", False))
                lv1.Items(ingFount).SubItems.Add(paraformat(dread2S("alacak").ToString, "4", False))
                lv1.Items(ingFount).SubItems.Add(dread2S("islemtur").ToString)
                lv1.Items(ingFount).SubItems.Add(dread2S("ch_plaka").ToString)
                lv1.Items(ingFount).SubItems.Add(dread2S("belgeid").ToString)
                lv1.Items(ingFount).SubItems.Add(dread2S("vadetarih").ToString.Substring(0, 10))
                lv1.Items(ingFount).SubItems.Add("0") '10 yeni borç
                lv1.Items(ingFount).SubItems.Add("0") '11 yeni alacak
                lv1.Items(ingFount).SubItems.Add("0") '12 bir fiş detayı yeni fiyat alıyorsa bu kısıma 1 gelecek.
                lv1.Items(ingFount).SubItems.Add(dread2S("stkod1").ToString) '13
                lv1.Items(ingFount).SubItems.Add(dread2S("stbrf1").ToString) '14
                lv1.Items(ingFount).SubItems.Add(dread2S("stkod2").ToString) '15
                lv1.Items(ingFount).SubItems.Add(dread2S("stbrf2").ToString) '16
                lv1.Items(ingFount).SubItems.Add(dread2S("stkod3").ToString) '17
                lv1.Items(ingFount).SubItems.Add(dread2S("stbrf3").ToString) '18
                ingFount = ingFount + 1
            End While
            dread2S.Close()
            cmdR1.Dispose()
        Catch ex As Exception
            ' Only a row left half-filled at index ingFount is removed; finished rows of this
            ' account stay in lv1.
            If lv1.Items.Count > ingFount Then lv1.Items.RemoveAt(ingFount)
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            dread2S.Close()
            cmdR1.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Saving refuses an invalid income card, empty lists, or a zero difference on the side that
    ''' matches the slip type. After confirmation it disables the filters and the save button, then
    ''' runs detail updates, slip updates and the income entry in that order. An exception from any
    ''' step skips the rest and leaves the controls disabled.
    ''' </summary>
    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        If lblffkart.Text = "0" Or lblffkart.Text = "" Then
            MsgBox("Fiyat Farkı Gelir Kartı Doğru Değil !", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If lv1.Items.Count = 0 Or lvdetay.Items.Count = 0 Then
            MsgBox("Fiş veya Detay Listesi Boş !", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Exit Sub
        Else
            If cmbfistur.SelectedIndex = 0 And CDbl(Labelaltfark.Text) * 1 = 0 Then
                MsgBox("Fiyat Farkı Oluşmamış !", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            If cmbfistur.SelectedIndex = 1 And CDbl(Labelaltfark2.Text) * 1 = 0 Then
                MsgBox("Fiyat Farkı Oluşmamış !", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If
        ans = MsgBox("Bu Uygulama Geri Alınamaz !" & vbCrLf & "Uygulama Öncesi Yedek Almanız Tavsiye Edilir." & vbCrLf & vbCrLf & "Uygulama Şimdi Başlatılsın mı ?" & vbCrLf & vbCrLf & "Başladıktan sonra, ** Uygulama Sonu ** mesajına kadar bekleyiniz.", vbQuestion + vbYesNo, "Onay")
        If ans = vbNo Then Exit Sub
        GroupBox1.Enabled = False
        btnkaydet.Enabled = False
        Try
            detay_update()
            master_update()
            gelir_gideryaz()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            Exit Sub
        End Try
        MsgBox("Uygulama Tamamlandı !", MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Books each nonzero difference as one entry against lblffkart. A positive debit difference
    ''' goes in the sixth argument; a negative one goes into the fifth as its magnitude. The credit
    ''' difference, described with "-A", uses the opposite slots. Example: a debit difference of
    ''' -30.00 is passed as 30 in the fifth argument, with "0" in the sixth. A zero difference books
    ''' nothing.
    ''' </summary>
    Public Sub gelir_gideryaz()
        If CDbl(Labelaltfark.Text) * 1 > 0 Then
            xgelgithrk(lblffkart.Text, Now.ToString, belgenoolustur(), Date.Today.ToShortDateString & " Tarihli Yeni Fiyat Uygulaması", "0", CDbl(Labelaltfark.Text) * 1, "Yeni Fiyat", "0", "YFU", sidolustur(), sidolustur(), cmbfiyat.Text, 0, MDI1.lb_sube.Text * 1, MDI1.lblstrCN.Text, True)
        ElseIf CDbl(Labelaltfark.Text) * 1 < 0 Then
            xgelgithrk(lblffkart.Text, Now.ToString, belgenoolustur(), Date.Today.ToShortDateString & " Tarihli Yeni Fiyat Uygulaması", CDbl(Labelaltfark.Text) * -1, "0", "Yeni Fiyat", "0", "YFU", sidolustur(), sidolustur(), cmbfiyat.Text, 0, MDI1.lb_sube.Text * 1, MDI1.lblstrCN.Text, True)
        End If
        If CDbl(Labelaltfark2.Text) * 1 > 0 Then
            xgelgithrk(lblffkart.Text, Now.ToString, belgenoolustur(), Date.Today.ToShortDateString & " Tarihli Yeni Fiyat Uygulaması-A", CDbl(Labelaltfark2.Text) * 1, "0", "Yeni Fiyat", "0", "YFU", sidolustur(), sidolustur(), cmbfiyat.Text, 0, MDI1.lb_sube.Text * 1, MDI1.lblstrCN.Text, True)
        ElseIf CDbl(Labelaltfark2.Text) * 1 < 0 Then
            xgelgithrk(lblffkart.Text, Now.ToString, belgenoolustur(), Date.Today.ToShortDateString & " Tarihli Yeni Fiyat Uygulaması-A", "0", CDbl(Labelaltfark2.Text) * -1, "Yeni Fiyat", "0", "YFU", sidolustur(), sidolustur(), cmbfiyat.Text, 0, MDI1.lb_sube.Text * 1, MDI1.lblstrCN.Text, True)
        End If
    End Sub

    ''' <summary>
    ''' For each slip in lv1, writes its new totals and stored prices, then calls push_CHKkart for
    ''' its account with "*". An account with several slips gets that call once per slip.
    ''' </summary>
    Public Sub master_update()
        If lv1.Items.Count = 0 Then Exit Sub
        pbbar.Maximum = lv1.Items.Count
        Dim ivir As Integer
        For ivir = 0 To lv1.Items.Count - 1
            pbbar.Value = ivir
            push_fismaster(lv1.Items(ivir).Text, lv1.Items(ivir).SubItems(8).Text, lv1.Items(ivir).SubItems(10).Text, lv1.Items(ivir).SubItems(11).Text, lv1.Items(ivir).SubItems(3).Text, lv1.Items(ivir).SubItems(14).Text, lv1.Items(ivir).SubItems(16).Text, lv1.Items(ivir).SubItems(18).Text)
            Application.DoEvents()
            push_CHKkart(lv1.Items(ivir).Text, "*")
        Next
        Application.DoEvents()
        pbbar.Value = pbbar.Maximum
    End Sub

    ''' <summary>
    ''' With chk_ekack unchecked, borc, alacak and the three stored stock prices are replaced. With
    ''' it checked, borc and alacak are replaced and the description gets a dated suffix, while the
    ''' stored prices stay. Numbers go in through Str, which always writes a period as the decimal
    ''' separator and adds a leading space before non-negative values that Trim removes, so 12.5
    ''' becomes "12.5" in any culture. The row is matched by document id and account, and a failure
    ''' is rethrown so that btnkaydet stops.
    ''' </summary>
    Public Sub push_fismaster(ByVal chkod_ As String, ByVal belgeid_ As String, ByVal yeniborctutar_ As String, ByVal yenialtutar_ As String, ByVal yeniaciklama_ As String, ByVal bfiyat1 As String, ByVal bfiyat2 As String, ByVal bfiyat3 As String)
        If chk_ekack.Checked = False Then
            a1sql = "UPDATE tbl_chhrk SET borc= " & Trim(Str(CDbl(yeniborctutar_) * 1)) & " , alacak= " & Trim(Str(CDbl(yenialtutar_) * 1)) & ", stbrf1 =" & Trim(Str(CDbl(bfiyat1) * 1)) & ", stbrf2 =" & Trim(Str(CDbl(bfiyat2) * 1)) & ", stbrf3 =" & Trim(Str(CDbl(bfiyat3) * 1)) & " WHERE belgeid = @belgeid and ch_kod = @chkod"
        Else
            ' A description over 80 characters is cut to 78 plus ".." before the suffix is added,
            ' so the stored text can still exceed 80 characters.
            If Len(yeniaciklama_) > 80 Then
                yeniaciklama_ = yeniaciklama_.Substring(0, 78) & ".."
            End If
            yeniaciklama_ = yeniaciklama_ & " (" & Date.Today.ToShortDateString & " Yeni Fyt.Uygulama)"
            a1sql = "UPDATE tbl_chhrk SET aciklama = @aciklama, borc= " & Trim(Str(CDbl(yeniborctutar_) * 1)) & " ,  alacak= " & Trim(Str(CDbl(yenialtutar_) * 1)) & " WHERE belgeid = @belgeid and ch_kod = @chkod"
        End If
        Try
            cmdR1 = New SqlCommand(a1sql, conS)
            cmdR1.Parameters.AddWithValue("@aciklama", yeniaciklama_)
            cmdR1.Parameters.AddWithValue("@belgeid", belgeid_)
            cmdR1.Parameters.AddWithValue("@chkod", chkod_)
            cmdR1.ExecuteNonQuery()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs first in btnkaydet and writes every lvdetay row. Columns 6, 7, 0, 1 and 8 supply price,
    ''' amount, document id, stock code and account.
    ''' </summary>
    Public Sub detay_update()
        If lvdetay.Items.Count = 0 Then Exit Sub
        pbbar.Maximum = lvdetay.Items.Count
        Dim ivir As Integer
        For ivir = 0 To lvdetay.Items.Count - 1
            pbbar.Value = ivir
            push_fischhdetay(lvdetay.Items(ivir).SubItems(6).Text, lvdetay.Items(ivir).SubItems(7).Text, lvdetay.Items(ivir).Text, lvdetay.Items(ivir).SubItems(1).Text, lvdetay.Items(ivir).SubItems(8).Text)
        Next
        Application.DoEvents()
        pbbar.Value = pbbar.Maximum
    End Sub

    ''' <summary>
    ''' The WHERE matches on document id, stock code and account, so every line of that stock on the
    ''' slip receives the same price and amount. Numbers are embedded with Str as in push_fismaster.
    ''' This update goes through conR, while push_fismaster writes through conS.
    ''' </summary>
    Public Sub push_fischhdetay(ByVal fiyat_ As String, ByVal tutar_ As String, ByVal belgeid_ As String, ByVal stkkod_ As String, ByVal chkod_ As String)
        a1sql = "UPDATE tbl_chhdt SET birimfiyat= " & Trim(Str(CDbl(fiyat_) * 1)) & " ,  tutar= " & Trim(Str(CDbl(tutar_) * 1)) & " WHERE belgeid = @belgeid and stk_kod = @stkkod and chkod = @chkod"
        Try
            cmdR1 = New SqlCommand(a1sql, conR)
            cmdR1.Parameters.AddWithValue("@belgeid", belgeid_)
            cmdR1.Parameters.AddWithValue("@stkkod", stkkod_)
            cmdR1.Parameters.AddWithValue("@chkod", chkod_)
            cmdR1.ExecuteNonQuery()
        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub cmbch_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbch.LostFocus
        tl_mesaj.Text = "Uygulama Bekleniyor.."
    End Sub

    Private Sub btnxc1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnxc1.Click
        frm_aracari.Show()
        frm_aracari.belirle("CHYFYTX")
    End Sub

    Private Sub cmbch_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbch.SelectedIndexChanged

    End Sub
End Class
