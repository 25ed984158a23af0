' Drives a single-form entry screen: it loads a stored document's header, detail lines and expense
' lines from SQL tables into list views, and walks the user through the entry fields with the
' Enter key. The form switches between an idle state (xacilisset) and an entry state (xyeniset),
' and lbldurum records which one is active ("-" or "y"). belirle is the entry point for opening an
' existing document. It fills lblfatid and lblchkod first, because fatustbilgial, fatdetayyukle
' and fatumasrafyukle all query by those labels. All of the loaders share the form-level cmd2S,
' dread2S and ingCount, so they must run one after another and never overlap.
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.Convert
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Math
Imports System.Object
Imports System.String
Partial Public Class frm_fatal_akr
    Inherits System.Windows.Forms.Form

#Region "---Form Yükleme-İşlemler--"

    ''' <summary>
    ''' Fixes the window size, gives cmbfattur its single item so SelectedIndex 0 is selected, fills
    ''' the lookup combos, and then leaves the form idle.
    ''' </summary>
    Private Sub frm_fatal_akr_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 1016
        Me.Height = 689
        cmbfattur.Items.Clear()
        cmbfattur.Items.Add("Akaryakıt Alış")   ':0
        cmbfattur.SelectedIndex = 0
        ' GroupMasraf is placed exactly over GroupSet3, so the two groups share one spot on the
        ' form; xacilisset hides GroupMasraf.
        GroupMasraf.Left = GroupSet3.Left
        GroupMasraf.Top = GroupSet3.Top
        cmb_yukleakrstok(Me.cmbstok)
        cmb_yuklechkmstSatici(Me.cmbch)
        cmb_ggyukle_giderFM(Me.cmbmasraf)
        xacilisset()
    End Sub

    ''' <summary>
    ''' Idle state: every input group, save and cancel are disabled and only the New commands are
    ''' enabled. The cancel handlers return the form here too, without clearing the lists.
    ''' </summary>
    Public Sub xacilisset()
        cmmekk.Enabled = False : GroupSet1.Enabled = False : GroupSet2.Enabled = False : GroupSet3.Enabled = False : GroupSet4.Enabled = False
        cmm_yeni.Enabled = True : btnyeni.Enabled = True : cmm_kaydet.Enabled = False : btnkaydet.Enabled = False
        lbldurum.Text = "-" : cmmduzelt.Enabled = False : cmmsill.Enabled = False
        GroupMasraf.Visible = False : cmm_vazgec.Enabled = False : btnvazgec.Enabled = False : btnyeniden.Visible = False

    End Sub
    ''' <summary>
    ''' Entry state: it enables the input groups and resets the labels and summary lists to zero
    ''' text before data is typed. It is the mirror image of xacilisset for the New, Save and Cancel
    ''' commands.
    ''' </summary>
    Public Sub xyeniset()
        cmmekk.Enabled = True : GroupSet1.Enabled = True : GroupSet2.Enabled = True : GroupSet3.Enabled = True : GroupSet4.Enabled = True
        lblaciklama.Text = "-"
        lblekirsno.Text = "0"
        lblirno.Text = "0"
        lblirsozelkod.Text = "0"
        cmmduzelt.Enabled = False : cmmsill.Enabled = False
        ' All eight rows of lvtoplam are reset, using the comma decimal form that the numeric key
        ' filters below also accept.
        lvtoplam.Items(0).SubItems(1).Text = "0,00"
        lvtoplam.Items(1).SubItems(1).Text = "0,00"
        lvtoplam.Items(2).SubItems(1).Text = "0,00"
        lvtoplam.Items(3).SubItems(1).Text = "0,00"
        lvtoplam.Items(4).SubItems(1).Text = "0,00"
        lvtoplam.Items(5).SubItems(1).Text = "0,00"
        lvtoplam.Items(6).SubItems(1).Text = "0,00"
        lvtoplam.Items(7).SubItems(1).Text = "0,00"
        ' Item 3 of lvbilgi is left untouched here, while rows 0–2 and 4–7 are reset.
        lvbilgi.Items(0).SubItems(1).Text = "-"
        lvbilgi.Items(1).SubItems(1).Text = "0"
        lvbilgi.Items(2).SubItems(1).Text = "0"
        lvbilgi.Items(4).SubItems(1).Text = "-"
        lvbilgi.Items(5).SubItems(1).Text = "0"
        lvbilgi.Items(6).SubItems(1).Text = "0"
        lvbilgi.Items(7).SubItems(1).Text = "0"

        cmm_yeni.Enabled = False : btnyeni.Enabled = False : btnyeniden.Visible = False : cmm_kaydet.Enabled = True : btnkaydet.Enabled = True : cmm_vazgec.Enabled = True : btnvazgec.Enabled = True
        lbldurum.Text = "y"
        lv1.Items.Clear() : lvmasraf.Items.Clear() 'durumu yazdıktan sonra
        ' Focus is wrapped in Try so that a failure to focus cannot stop the state switch, which
        ' has already finished by this point.
        Try
            cmbfattur.Focus()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Opens an existing record. It sets the id and account labels, then loads the header, the
    ''' detail lines and the expense lines in that order, and finally enables edit and delete.
    ''' Setting cmbch.Text in code does not raise LostFocus, so bilgial_chk is not run here.
    ''' </summary>
    Public Sub belirle(ByVal fatid_ As String, ByVal fattur_ As String, ByVal chkod_ As String, ByVal chad_ As String)
        '//üstbilgi-satıcı ve fatura türü-----------------------------------------------------------------
        lblfatid.Text = fatid_
        cmbfattur.Text = fattur_
        lblchkod.Text = chkod_
        cmbch.Text = chad_
        ' lblilkchkod keeps the account code the record was loaded with. lblchkod can later be
        ' overwritten by bilgial_chk when cmbch loses focus.
        lblilkchkod.Text = chkod_
        lvbilgi.Items(0).SubItems(1).Text = chkod_
        '//üstbilgisi-----------------------------------------------------------------------------------------
        fatustbilgial()
        '//detay---------------------------------------------------------------------------------------------
        lvilk.Items.Clear()
        fatdetayyukle()
        ' Edit and delete are enabled even if the loaders above swallowed an error and filled
        ' nothing.
        cmmduzelt.Enabled = True : cmmsill.Enabled = True
        '//masraf------------------------------------------------------------------------------------
        fatumasrafyukle()
    End Sub

    ''' <summary>
    ''' Fills lvmasraf with the expense rows of lblfatid.
    ''' </summary>
    Public Sub fatumasrafyukle()
        lvmasraf.Items.Clear()
        ' Each Items.Add appends at index ingCount, and that only holds because the list was
        ' cleared just before and ingCount starts at zero.
        ingCount = 0

        Try
            ' This query uses conR, while the header and detail loaders use conS.
            cmd2S = New SqlCommand("Select * From tbl_ftramasraf where ftr_ids = @ftr_ids", conR)
            cmd2S.Parameters.AddWithValue("@ftr_ids", lblfatid.Text)
            dread2S = cmd2S.ExecuteReader()
            Do While dread2S.Read
                lvmasraf.Items.Add(dread2S("msrad").ToString, 0)
                ' The string times 1 forces a numeric conversion, so a stored "18" shows as 18; a
                ' non-numeric value throws and ends the loop early in the catch.
                lvmasraf.Items(CInt(ingCount)).SubItems.Add(CDbl(dread2S("msrkdvyzde").ToString * 1))
                lvmasraf.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("msrtutar").ToString, "2", True))
                lvmasraf.Items(CInt(ingCount)).SubItems.Add(dread2S("msrkod").ToString)
                lvmasraf.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("msrkdvtutar").ToString, "2", True))
                ingCount = ingCount + 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds lv1 with one row of 17 sub-items per stored detail line, plus a parallel lvilk row
    ''' holding only the stock code and quantity.
    ''' </summary>
    Public Sub fatdetayyukle()
        lv1.Items.Clear() : lvilk.Items.Clear()
        ingCount = 0
        Try
            cmd2S = New SqlCommand("Select * From tbl_ftrakrald where ftr_ids = @ftr_ids", conS)
            cmd2S.Parameters.AddWithValue("@ftr_ids", lblfatid.Text)
            dread2S = cmd2S.ExecuteReader()
            Do While dread2S.Read
                'fatura sıralama için kullanılan(ilkchkod)
                lvilk.Items.Add(dread2S("stokkod").ToString)
                ' lvilk keeps each line's code and quantity as loaded, separate from lv1, which
                ' the user can change afterwards.
                lvilk.Items(CInt(ingCount)).SubItems.Add(dread2S("miktar").ToString)

                lv1.Items.Add(dread2S("stokkod").ToString, 0)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("stokad").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("miktar").ToString, "3", False))
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("birim").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("kesafet").ToString, "3", False))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("birimfiyat").ToString, "3", False))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("satiriskyuzde").ToString, "3", False))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("satirisktutar").ToString, "2", True))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("kdvyuzde").ToString, "2", False))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("stokbirimotv").ToString, "4", False))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("tutar").ToString, "2", True))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("miktarlt").ToString, "3", False))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("alisfiyatlt").ToString, "3", False))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("satirkdvsi").ToString, "3", False))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("stokguncelsatis").ToString, "3", False))
                lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("otvtutar").ToString, "3", False))
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("irs_id").ToString)

                ingCount = ingCount + 1
            Loop

            dread2S.Close()
            cmd2S.Dispose()
            ' The line count is shown only when every row loaded; an exception skips this message.
            tl_mesaj.Text = lv1.Items.Count & " Detay "
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Reads the header row matching both lblfatid and lblchkod into the text boxes, the account
    ''' balance and lvtoplam.
    ''' </summary>
    Public Sub fatustbilgial()

        Try
            cmd2S = New SqlCommand("Select * From tbl_ftrakralm where ftr_ids = @ftr_ids and chkod = @chkod", conS)
            cmd2S.Parameters.AddWithValue("@ftr_ids", lblfatid.Text)
            cmd2S.Parameters.AddWithValue("@chkod", lblchkod.Text)
            dread2S = cmd2S.ExecuteReader()
            ' The result of Read is ignored. If no row matches, the first column access throws and
            ' the catch below applies the defaults.
            dread2S.Read()

            lvbilgi.Items(1).SubItems(1).Text = paraformat(dread2S("chguncelbky").ToString, "2", True)

            txtfatno.Text = dread2S("ftr_no").ToString
            ' Each date has its own Try, so an empty or unparsable date leaves that picker's
            ' current value and the other fields still load.
            Try
                dttarih.Value = CDate(dread2S("ftr_tarih").ToString)
            Catch ex As Exception

            End Try

            Try
                dtvade.Value = CDate(dread2S("ftr_vade").ToString)
            Catch ex As Exception

            End Try

            txtozelkod.Text = dread2S("ftr_ozelkod").ToString
            ' An empty discount shows as "0". Otherwise the value is passed through a numeric
            ' conversion, so "12" becomes "12".
            txtiskonto.Text = If(dread2S("alt_iskyuzde").ToString = "", "0", CDbl(dread2S("alt_iskyuzde").ToString * 1).ToString)
            lblaciklama.Text = dread2S("aciklama").ToString
            lblekirsno.Text = dread2S("irs_no").ToString

            ' lvtoplam rows are filled by column, not in row order: row 2 takes alt_isktutar and
            ' row 1 takes alt_otvtutar.
            lvtoplam.Items(0).SubItems(1).Text = paraformat(dread2S("alt_ara").ToString, "2", True)
            lvtoplam.Items(2).SubItems(1).Text = paraformat(dread2S("alt_isktutar").ToString, "2", True)
            lvtoplam.Items(1).SubItems(1).Text = paraformat(dread2S("alt_otvtutar").ToString, "2", True)
            lvtoplam.Items(3).SubItems(1).Text = paraformat(dread2S("alt_iskontolu").ToString, "2", True)

            lvtoplam.Items(4).SubItems(1).Text = paraformat(dread2S("alt_masraf").ToString, "2", True)
            lvtoplam.Items(5).SubItems(1).Text = paraformat(dread2S("alt_kdv").ToString, "2", True)
            lvtoplam.Items(6).SubItems(1).Text = paraformat(dread2S("alt_artieksi").ToString, "2", True)
            lvtoplam.Items(7).SubItems(1).Text = paraformat(dread2S("alt_geneltoplam").ToString, "2", True)

            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            ' On any failure the account code is set to "0", the term to "30" days, the discount
            ' to "0" and the term type to "1", so later steps still have values to read.
            lblchkod.Text = "0"
            lblchgrpint1.Text = "0"
            lblchvade.Text = "30"

            txtiskonto.Text = "0"

            lblvadeturu.Text = "1"

            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

#End Region

#Region "---Vazgeç-"
    ''' <summary>
    ''' Cancel only returns the form to the idle state. It does not clear what was typed or loaded.
    ''' </summary>
    Private Sub cmm_vazgec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmm_vazgec.Click
        xacilisset()
    End Sub
    Private Sub btnvazgec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnvazgec.Click
        xacilisset()
    End Sub
#End Region


#Region "---Fatura cmbox KeyPress"
    ''' <summary>
    ''' Enter moves on to txtozelkod, and Escape closes the whole form.
    ''' </summary>
    Private Sub cmbfattur_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbfattur.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtozelkod.Focus()
        ElseIf e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub
    Private Sub cmbfattur_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbfattur.LostFocus
        ' A description shorter than two characters counts as unset; the "-" written by xyeniset
        ' has length 1, so it is replaced by the type text plus a suffix.
        If Len(lblaciklama.Text) < 2 Then
            lblaciklama.Text = cmbfattur.Text + " Faturası"
        End If
    End Sub
#End Region

#Region "---Özel kod KeyPress"
    ''' <summary>
    ''' Enter moves focus to the account combo, continuing the field chain.
    ''' </summary>
    Private Sub txtozelkod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtozelkod.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbch.Focus()
        End If
    End Sub
#End Region

#Region "Satıcı(cari) cmbox-databound "

    ''' <summary>
    ''' Shows the F7 shortcut hint while the account combo has focus.
    ''' </summary>
    Private Sub cmbch_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbch.GotFocus
        tl_mesaj.Text = "F7 > Cari Bul / Ekle"
    End Sub
    Private Sub cmbch_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cmbch.KeyDown
        If e.KeyCode = Keys.F7 Then
            ' Opens frm_aracari and passes this form's tag "FATALAKR" to its belirle.
            frm_aracari.Show()
            frm_aracari.belirle("FATALAKR")
        End If
    End Sub
    ''' <summary>
    ''' Enter moves focus to txtfatno.
    ''' </summary>
    Private Sub cmbch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbch.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtfatno.Focus()
        End If
    End Sub
#End Region

#Region "---Üst bilgi KeyPress-"
    ''' <summary>
    ''' Enter moves focus to the discount box.
    ''' </summary>
    Private Sub txtfatno_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtfatno.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtiskonto.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves on to dttarih. The filter below then lets through only digits, Backspace and a
    ''' comma, so decimals must be typed with a comma.
    ''' </summary>
    Private Sub txtiskonto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtiskonto.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            dttarih.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves from the date picker to the due-date picker.
    ''' </summary>
    Private Sub dttarih_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dttarih.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            dtvade.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter leaves the header fields and moves to the stock combo.
    ''' </summary>
    Private Sub dtvade_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dtvade.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbstok.Focus()
        End If
    End Sub

#End Region

#Region "---Detay keypress------"
    ''' <summary>
    ''' This handler has no Handles clause, so nothing in this file wires it to a control.
    ''' </summary>
    Private Sub cmbdepo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbstok.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves focus to the quantity box.
    ''' </summary>
    Private Sub cmbstok_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbstok.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtmiktar.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The line fields repeat the same pattern: Enter advances through quantity, unit, kesafet,
    ''' price, percentage, rate and per-unit fields, ending at btnekle. Each numeric box uses the
    ''' same digit, Backspace and comma filter.
    ''' </summary>
    Private Sub txtmiktar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtmiktar.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbbirim.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enter moves from the unit combo to txtkesafet.
    ''' </summary>
    Private Sub cmbbirim_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbbirim.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtkesafet.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves to the unit price, and the numeric filter applies.
    ''' </summary>
    Private Sub txtkesafet_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkesafet.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtbfiyat.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enter moves to the line percentage, and the numeric filter applies.
    ''' </summary>
    Private Sub txtbfiyat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbfiyat.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtsatiskyuzde.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves to txtkdvyuzde, and the numeric filter applies.
    ''' </summary>
    Private Sub txtsatiskyuzde_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsatiskyuzde.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtkdvyuzde.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Like txtsatiskyuzde, this box also jumps to txtkdvyuzde on Enter.
    ''' </summary>
    Private Sub txtsatiskonto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsatiskonto.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtkdvyuzde.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves to txtbrmotv, and the numeric filter applies.
    ''' </summary>
    Private Sub txtkdvyuzde_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkdvyuzde.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtbrmotv.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then e.Handled = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' The last line field in the chain sends Enter to the add button.
    ''' </summary>
    Private Sub txtbrmotv_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbrmotv.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnekle.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' txttutar also sends Enter straight to the add button.
    ''' </summary>
    Private Sub txttutar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttutar.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnekle.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then e.Handled = True
            End If
        End If
    End Sub

#End Region


#Region "---YENİ BUTON-"
    ''' <summary>
    ''' Both New commands run the same xyeniset to enter the entry state.
    ''' </summary>
    Private Sub btnyeni_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnyeni.Click
        xyeniset()
    End Sub
    Private Sub cmm_yeni_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmm_yeni.Click
        xyeniset()
    End Sub

#End Region

#Region "---Cari Bildir-"
    ''' <summary>
    ''' The account is looked up only when the combo has text. An empty combo leaves the current
    ''' account labels as they are.
    ''' </summary>
    Private Sub cmbch_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbch.LostFocus
        tl_mesaj.Text = "Fatura Girişi Devam Ediyor.."
        If cmbch.Text <> "" Then
            bilgial_chk()
        End If
    End Sub
    ''' <summary>
    ''' Looks up the account by its display name in cmbch. It copies the code, balance, discount,
    ''' term, term type, term day and group into labels and chbakiye, and then mirrors the code,
    ''' balance and term into lvbilgi.
    ''' </summary>
    Public Sub bilgial_chk()

        Try
            ' The match is by name, not by code, so when several accounts share a name only the
            ' first row read is used.
            cmd2S = New SqlCommand("Select * From tbl_chmst where ch_ad = @ch_ad", conS)
            cmd2S.Parameters.AddWithValue("@ch_ad", cmbch.Text)
            dread2S = cmd2S.ExecuteReader()
            dread2S.Read()

            lblchkod.Text = dread2S("ch_kod").ToString
            chbakiye = paraformat(dread2S("bakiyech").ToString, "2", True)

            ' This overwrites any discount already typed with the account's stored default; for
            ' example, ftraiskyuz "5" shows as 5.
            txtiskonto.Text = CDbl(dread2S("ftraiskyuz").ToString * 1)

            lblchvade.Text = CDbl(dread2S("ftravade").ToString * 1)
            lblvadeturu.Text = dread2S("vadetur").ToString
            lblvadegunu.Text = dread2S("vadegun").ToString
            lblchgrpint1.Text = CDbl(dread2S("grpint").ToString * 1)

            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            ' A missing row or a non-numeric column lands here, and it gives the same defaults as
            ' the header loader.
            lblchkod.Text = "0"
            chbakiye = "0"
            lblchgrpint1.Text = "0"
            lblchvade.Text = "30"
            txtiskonto.Text = "0"
            lblvadeturu.Text = "1"
            dread2S.Close()
            cmd2S.Dispose()
        End Try

        ' These lines run on both success and failure; for example, a term of "30" shows in
        ' lvbilgi as "30 Gün".
        lvbilgi.Items(0).SubItems(1).Text = lblchkod.Text
        lvbilgi.Items(1).SubItems(1).Text = chbakiye
        lvbilgi.Items(2).SubItems(1).Text = lblchvade.Text & " Gün"
    End Sub
#End Region

#Region "--Stok seçimden sonra tutar--"


    ''' <summary>
    ''' Extra stock details are fetched through akr_bilgial only when a stock is chosen and the type
    ''' combo is on index 0, the only item that Load adds.
    ''' </summary>
    Private Sub cmbstok_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbstok.LostFocus
        If cmbstok.Text <> "" Then
            If cmbfattur.SelectedIndex = 0 Then
                akr_bilgial()
            End If
        End If
    End Sub
#End Region


End Class
