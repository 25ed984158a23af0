''' <summary>
''' A form for delivery notes of two kinds, fuel and goods, picked by cmbtur index 0 or 1. It
''' creates new notes, loads existing ones through belirle, edits them and deletes them. A loaded
''' note passes through irsustbilgial for the header and irsdetayyukle for the rows. The rows go
''' into lv1 and into lvilk, which is a snapshot of the original stock codes and quantities. New
''' rows come from a stock lookup when cmbstok loses focus, then btnekle, l_satirekle and
''' listehesapla. kayitislemler saves the header, then irsdetaykaydet writes the rows and stock
''' movements; an edit also goes through siliverirs. State is held in labels: lbldurum is "-" when
''' idle, "y" for new and "d" for edit, and lblsttip and lblsoneklenen mark the stock kind loaded
''' and the kind last added, and must match before a save.
''' </summary>
Public Class frm_irsalyeni 
    ''' <summary>
    ''' listehesapla resets this to "0" and adds each row's column 7 to it, relying on the
    ''' late-bound "* 1" to turn text into a number and back.
    ''' </summary>
    Dim toptoplam As String 'listeveri hesaplamada kullanılır.
    ''' <summary>
    ''' emt_bilgial and akr_bilgial fill this from the stock's alisfiyat, or "0" when the lookup
    ''' fails, and then divide it by 1 plus the VAT rate to fill txtbfiyat.
    ''' </summary>
    Dim stgelenalfiyat As String 'seçilen stoktan geliyor.
    ''' <summary>
    ''' Filled in btnekle and copied to lblasillitre, which l_satirekle places in column 7; that
    ''' column is later summed and saved.
    ''' </summary>
    Dim satirasillitre As String 'satırda ki kesafet hesaplamalarına göre çevrilmiş miktar
    ''' <summary>
    ''' Filled in btnekle and copied to lblsatiraLFiyatLitre, which l_satirekle places in column 9.
    ''' </summary>
    Dim satiralfilitre As String 'satırda ki kesafet hesaplamalarına göre çevrilmiş fiyat birimi

    ''' <summary>
    ''' Row index while irsdetayyukle reads; it is reset to 0 there so that reader row n is item n
    ''' in both lv1 and lvilk, and it is converted with CInt for indexing.
    ''' </summary>
    Dim ingCount As Decimal 'liste sayma

    ''' <summary>
    ''' Set only by belirle; it picks the header and detail tables that irsustbilgial and
    ''' irsdetayyukle read.
    ''' </summary>
    Dim AKRIRSmi As Boolean '-akaryakıt ve emtia irsaliyelerini birbirinden ayırır.
     


    ''' <summary>
    ''' Fills the type and depot lists with their first entries selected, then puts the form in the
    ''' idle state, where entry stays disabled until new or edit is chosen.
    ''' </summary>
    Private Sub frm_irsalyeni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Width = 894

        cmbtur.Items.Clear()
        cmbtur.Items.Add("Akaryakıt İrsaliyesi")
        cmbtur.Items.Add("Emtia İrsaliyesi")
        ' Index 0 is the fuel type; cmbstok_LostFocus, kayitislemler and siliverirs all branch on
        ' this index.
        cmbtur.SelectedIndex = 0

        cmbdepo.Items.Clear()
        ' Depots are plain numbers as text; saving and deleting turn the chosen one into an
        ' integer with CInt(cmbdepo.Text * 1).
        cmbdepo.Items.Add("1")
        cmbdepo.Items.Add("2")
        cmbdepo.Items.Add("3")
        cmbdepo.Items.Add("4")
        cmbdepo.Items.Add("5")
        cmbdepo.Items.Add("6")
        cmbdepo.SelectedIndex = 0

        xacilisset()

    End Sub

    ''' <summary>
    ''' Loads an existing note for viewing, editing or deleting. The id and account code are written
    ''' to labels first because irsustbilgial and irsdetayyukle read them from there. Edit and
    ''' delete are enabled at the end.
    ''' </summary>
    Public Sub belirle(ByVal irsid_ As String, ByVal irstur_ As String, ByVal chkod_ As String, _
                       ByVal chad_ As String, ByVal akrmi_ As Boolean)
        lblirsid.Text = irsid_

        ' If the type text can't be assigned, the fuel entry is used instead.
        Try
            cmbtur.Text = irstur_
        Catch ex As Exception
            cmbtur.SelectedIndex = 0
        End Try

        lblchkod.Text = chkod_
        ' lblilkchkod keeps the account code as passed in, while lblchkod can later be changed by
        ' irsustbilgial or bilgial_chk.
        lblilkchkod.Text = chkod_
        AKRIRSmi = akrmi_

        ' Both kind labels get the same letter, so the loaded rows pass the kind checks in
        ' l_satirekle and kayitislemler.
        If (akrmi_ = True) Then
            cmbstok.Items.Clear()
            cmb_akrstokyukle(cmbstok)
            lblsttip.Text = "A"
            lblsoneklenen.Text = "A"
        Else
            cmbstok.Items.Clear()
            cmb_yukleemtstok(cmbstok)
            lblsttip.Text = "E"
            lblsoneklenen.Text = "E"
        End If

        ' A failure here is ignored; lblchkod already holds the account code.
        Try
            cmbch.Text = chad_
        Catch ex As Exception
        End Try


        ' The header goes first. If it fails, lblchkod becomes "0", and edit, delete and save then
        ' refuse the note.
        irsustbilgial(AKRIRSmi)

        lvilk.Items.Clear()
        irsdetayyukle(AKRIRSmi)

        ' A goods note keeps its depot only on its stock movements (dprint), so the depot box is
        ' set from them for the edit and delete that follow.
        If (akrmi_ = False) Then cmbdepo.Text = get_emtdepo(irsid_, cmbdepo.Text)

        cmmduzelt.Enabled = True
        cmmsill.Enabled = True
    End Sub

    ''' <summary>
    ''' Reads the note's detail rows by lblirsid from the fuel or goods detail table. Each row goes
    ''' to lvilk as stock code plus raw quantity, which is the snapshot siliverirs uses. It also
    ''' goes to lv1 in the column layout l_satirekle builds: 0 code, 1 name, 2 quantity, 3 unit, 4
    ''' density or multiplier, 5 unit price, 6 VAT, 7 litre quantity, 8 sale price, 9 per-litre
    ''' price.
    ''' </summary>
    Public Sub irsdetayyukle(ByVal akrmi_ As Boolean)
        lv1.Items.Clear()
        lvilk.Items.Clear()
        ingCount = 0
        If (akrmi_ = True) Then
            Try
                cmd2S = New SqlClient.SqlCommand("Select * From tbl_irsakrald where irs_ids = @irs_ids", conS)
                cmd2S.Parameters.AddWithValue("@irs_ids", lblirsid.Text)
                dread2S = cmd2S.ExecuteReader()
                Do While dread2S.Read
                    lvilk.Items.Add(dread2S("stokkod").ToString)
                    ' The lvilk quantity is stored unformatted, as read.
                    lvilk.Items(CInt(ingCount)).SubItems.Add(dread2S("miktarlt").ToString)

                    ' Image index 0, the same as rows added by l_satirekle.
                    lv1.Items.Add(dread2S("stokkod").ToString, 0)
                    lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("stokad").ToString)
                    lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("miktarlt").ToString, "3", False))
                    ' The stored quantity is already in litres, so the unit is fixed and columns 2
                    ' and 7 hold the same amount.
                    lv1.Items(CInt(ingCount)).SubItems.Add("Litre")
                    lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("kesafet").ToString, "3", False))
                    lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("guncelalis").ToString, "3", False))
                    lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("guncelkdv").ToString, "3", False))
                    lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("miktarlt").ToString, "2", True))
                    lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("guncelsatis").ToString, "2", False))
                    ' Column 9 gets the purchase price again, so a save after an edit passes it on
                    ' as the per-litre price.
                    lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("guncelalis").ToString, "4", False))
                    ingCount = ingCount + 1
                Loop
                dread2S.Close()
                cmd2S.Dispose()
                ' Shows how many detail rows were loaded.
                tl_mesaj.Text = lv1.Items.Count & " Detay "
            Catch fff As Exception
                dread2S.Close()
                cmd2S.Dispose()
            End Try
        Else
            ' The goods branch builds the same layout from miktar and ecarpan, with the unit fixed
            ' to "Adet".
            Try
                cmd2S = New SqlClient.SqlCommand("Select * From tbl_irsemtald where irs_ids = @irs_ids", conS)
                cmd2S.Parameters.AddWithValue("@irs_ids", lblirsid.Text)
                dread2S = cmd2S.ExecuteReader()
                Do While dread2S.Read
                    lvilk.Items.Add(dread2S("stokkod").ToString)
                    lvilk.Items(CInt(ingCount)).SubItems.Add(dread2S("miktar").ToString)

                    lv1.Items.Add(dread2S("stokkod").ToString, 0)
                    lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("stokad").ToString)
                    lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("miktar").ToString, "3", False))
                    lv1.Items(CInt(ingCount)).SubItems.Add("Adet")
                    lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("ecarpan").ToString, "3", False))
                    lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("guncelalis").ToString, "3", False))
                    lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("guncelkdv").ToString, "3", False))
                    lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("miktar").ToString, "2", True))
                    lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("guncelsatis").ToString, "2", False))
                    lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2S("guncelalis").ToString, "4", False))
                    ingCount = ingCount + 1
                Loop
                dread2S.Close()
                cmd2S.Dispose()
                tl_mesaj.Text = lv1.Items.Count & " Detay "
            Catch fff As Exception
                dread2S.Close()
                cmd2S.Dispose()
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Reads the note header that matches both lblirsid and lblchkod from the fuel or goods header
    ''' table and fills the header fields. The result of Read is not checked: if no row matches, the
    ''' first column access throws, and the catch sets lblchkod to "0".
    ''' </summary>
    Public Sub irsustbilgial(ByVal akrmi_ As Boolean)
        If (akrmi_ = True) Then
            Try
                cmd2S = New SqlClient.SqlCommand("Select * From tbl_irsakralm where irs_ids = @irs_ids and chkod = @chkod", conS)
                cmd2S.Parameters.AddWithValue("@irs_ids", lblirsid.Text)
                cmd2S.Parameters.AddWithValue("@chkod", lblchkod.Text)
                dread2S = cmd2S.ExecuteReader()

                dread2S.Read()
                txtirsno.Text = dread2S("irs_no").ToString
                Try
                    ' The column text is converted to the picker's date implicitly; if that fails,
                    ' the picker keeps its value.
                    dttarih.Value = dread2S("irs_tarih").ToString
                Catch anerr As Exception
                End Try
                Try
                    cmbtur.Text = dread2S("irs_tur").ToString
                Catch anerr As Exception
                End Try
                ' lblsahip is checked by cmmsill_Click and cmmduzelt_Click: text beginning with
                ' "FTR" blocks both actions.
                lblsahip.Text = dread2S("irs_sahip").ToString
                txtozelkod.Text = dread2S("irs_ozelkod").ToString
                txtaciklama.Text = dread2S("aciklama").ToString
                ' The stored total is shown until listehesapla recomputes it from the rows.
                lblalttoplam.Text = paraformat(dread2S("alt_miktar").ToString, "2", True)
                dread2S.Close()
                cmd2S.Dispose()
            Catch fff As Exception
                ' "0" marks a note that could not be read, so the account checks in save, edit and
                ' delete reject it.
                lblchkod.Text = "0"
                dread2S.Close()
                cmd2S.Dispose()
            End Try
        Else
            Try
                cmd2S = New SqlClient.SqlCommand("Select * From tbl_irsemtalm where irs_ids = @irs_ids and chkod = @chkod", conS)
                cmd2S.Parameters.AddWithValue("@irs_ids", lblirsid.Text)
                cmd2S.Parameters.AddWithValue("@chkod", lblchkod.Text)
                dread2S = cmd2S.ExecuteReader()
                dread2S.Read()
                txtirsno.Text = dread2S("irs_no").ToString
                Try
                    dttarih.Value = dread2S("irs_tarih").ToString
                Catch anerr As Exception
                End Try
                Try
                    cmbtur.Text = dread2S("irs_tur").ToString
                Catch anerr As Exception
                End Try
                lblsahip.Text = dread2S("irs_sahip").ToString
                txtozelkod.Text = dread2S("irs_ozelkod").ToString
                txtaciklama.Text = dread2S("aciklama").ToString
                lblalttoplam.Text = paraformat(dread2S("alt_miktar").ToString, "2", True)
                dread2S.Close()
                cmd2S.Dispose()
            Catch fff As Exception
                lblchkod.Text = "0"
                dread2S.Close()
                cmd2S.Dispose()
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Idle state: both entry groups and save/cancel are off and only new is on. Edit and delete
    ''' are also turned off; belirle turns them back on for a loaded note.
    ''' </summary>
    Public Sub xacilisset()
        GroupSet1.Enabled = False
        GroupSet2.Enabled = False
        cmm_yeni.Enabled = True
        btnyeni.Enabled = True
        cmm_kaydet.Enabled = False
        btnkaydet.Enabled = False
        ' "-" is neither "y" nor "d", so btnkapat_Click closes without asking.
        lbldurum.Text = "-"
        cmmduzelt.Enabled = False
        cmmsill.Enabled = False
        cmm_vazgec.Enabled = False
        btnvazgec.Enabled = False
    End Sub

    ''' <summary>
    ''' Clears the header inputs. lblchkod becomes "?" until bilgial_chk fills it when cmbch loses
    ''' focus.
    ''' </summary>
    Public Sub textsifirla()
        lblalttoplam.Text = "0"
        lblchkod.Text = "?"
        txtaciklama.Text = ""
        txtirsno.Text = ""
        txtozelkod.Text = ""
    End Sub

    ''' <summary>
    ''' New-note state: lbldurum "y" makes kayitislemler create a fresh id. lv1 is emptied but lvilk
    ''' and lblirsid are left as they are.
    ''' </summary>
    Public Sub xyeniset()
        textsifirla()
        GroupSet1.Enabled = True
        GroupSet2.Enabled = True
        ' cmmduzelt_Click locks the type, so it is unlocked again here for a new note.
        cmbtur.Enabled = True
        cmmduzelt.Enabled = False
        cmmsill.Enabled = False
        cmm_yeni.Enabled = False
        btnyeni.Enabled = False
        cmm_kaydet.Enabled = True
        btnkaydet.Enabled = True
        cmm_vazgec.Enabled = True
        btnvazgec.Enabled = True
        lbldurum.Text = "y"
        lv1.Items.Clear()

        ' Focus is wrapped so that a failure to focus is ignored.
        Try
            cmbtur.Focus()
        Catch hata As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Loads supplier accounts and the fuel stock list, and marks lblsttip "A" to match the default
    ''' type index 0.
    ''' </summary>
    Public Sub ilkyuklemeler()
        cmbch.Items.Clear()
        cmb_yuklechkmstSatici(cmbch)
        cmb_yukleakrstok(cmbstok)
        lblsttip.Text = "A"
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        If (lv1.Items.Count > 0) Then
            If (lbldurum.Text = "y") Then
                ans = MsgBox("İrsaliye Henüz Kaydedilmemiş." + vbNewLine + _
                          "Şimdi Çıkılsın mı ?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Onay")
                ' Only an unsaved new note that has rows asks
                ' before closing.
                If (ans = vbNo) Then
                    Exit Sub
                End If
            End If
        End If
        xmesaj(Me.Text, "Kapatıldı !", False)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel only restores the idle state; lv1 and the header fields keep their contents.
    ''' </summary>
    Private Sub btnvazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnvazgec.Click
        xacilisset()
    End Sub

    Private Sub cmm_vazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_vazgec.Click
        xacilisset()
    End Sub

    ''' <summary>
    ''' Enter moves along the entry chain cmbtur, txtozelkod, cmbch, txtaciklama, txtirsno, dttarih,
    ''' cmbdepo, cmbstok, txtmiktar, cmbbirim, txtkesafet, txtbfiyat, txtkdvyuzde, btnekle; Escape
    ''' here closes the form.
    ''' </summary>
    Private Sub cmbtur_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbtur.KeyPress
        If (e.KeyChar = Chr(13)) Then
            e.Handled = True
            txtozelkod.Focus()
        ElseIf (e.KeyChar = Chr(27)) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub txtozelkod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtozelkod.KeyPress
        If (e.KeyChar = Chr(13)) Then
            e.Handled = True
            cmbch.Focus()
        End If
    End Sub

    Private Sub cmbch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbch.KeyPress
        If (e.KeyChar = Chr(13)) Then
            e.Handled = True
            txtaciklama.Focus()
        End If
    End Sub

    Private Sub txtaciklama_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtaciklama.KeyPress
        If (e.KeyChar = Chr(13)) Then
            e.Handled = True
            txtirsno.Focus()
        End If
    End Sub

    Private Sub txtirsno_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtirsno.KeyPress
        If (e.KeyChar = Chr(13)) Then
            e.Handled = True
            dttarih.Focus()
        End If
    End Sub

    Private Sub dttarih_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dttarih.KeyPress
        If (e.KeyChar = Chr(13)) Then
            e.Handled = True
            cmbdepo.Focus()
        End If
    End Sub

    Private Sub cmbdepo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbdepo.KeyPress
        If (e.KeyChar = Chr(13)) Then
            e.Handled = True
            cmbstok.Focus()
        End If
    End Sub

    Private Sub cmbstok_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbstok.KeyPress
        If (e.KeyChar = Chr(13)) Then
            e.Handled = True
            txtmiktar.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Besides moving on with Enter, this allows only digits, Backspace and comma as typed keys, so
    ''' "12,5" can be typed and the dot in "12.5" is swallowed.
    ''' </summary>
    Private Sub txtmiktar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtmiktar.KeyPress
        If (e.KeyChar = Chr(13)) Then
            e.Handled = True
            cmbbirim.Focus()
        End If
        ' Enter is not a digit, so it is marked handled here too, which has the same effect as
        ' above.
        If Not (Char.IsDigit(e.KeyChar)) Then
            If Not (e.KeyChar = Chr(Keys.Back)) Then
                If Not (e.KeyChar = ","c) Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub cmbbirim_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbbirim.KeyPress
        If (e.KeyChar = Chr(13)) Then
            e.Handled = True
            txtkesafet.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same digit, Backspace and comma filter, used for density.
    ''' </summary>
    Private Sub txtkesafet_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkesafet.KeyPress
        If (e.KeyChar = Chr(13)) Then
            e.Handled = True
            txtbfiyat.Focus()
        End If
        If Not (Char.IsDigit(e.KeyChar)) Then
            If Not (e.KeyChar = Chr(Keys.Back)) Then
                If Not (e.KeyChar = ","c) Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same filter for the unit price.
    ''' </summary>
    Private Sub txtbfiyat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbfiyat.KeyPress
        If (e.KeyChar = Chr(13)) Then
            e.Handled = True
            txtkdvyuzde.Focus()
        End If
        If Not (Char.IsDigit(e.KeyChar)) Then
            If Not (e.KeyChar = Chr(Keys.Back)) Then
                If Not (e.KeyChar = ","c) Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same filter for the VAT rate; Enter moves to the add button.
    ''' </summary>
    Private Sub txtkdvyuzde_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkdvyuzde.KeyPress
        If (e.KeyChar = Chr(13)) Then
            e.Handled = True
            btnekle.Focus()
        End If
        If Not (Char.IsDigit(e.KeyChar)) Then
            If Not (e.KeyChar = Chr(Keys.Back)) Then
                If Not (e.KeyChar = ","c) Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The button and the menu item both go to the same new-note state.
    ''' </summary>
    Private Sub btnyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeni.Click
        xyeniset()
    End Sub

    Private Sub cmm_yeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_yeni.Click
        xyeniset()
    End Sub

    ''' <summary>
    ''' When the account box is left with text in it, the account code is looked up by name.
    ''' </summary>
    Private Sub cmbch_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbch.LostFocus
        If (cmbch.Text <> "") Then
            bilgial_chk()
        End If
    End Sub

    ''' <summary>
    ''' Finds the account whose ch_ad equals cmbch.Text and takes the first row's ch_kod. When there
    ''' is no match, reading the column throws and lblchkod becomes "0", which kayitislemler
    ''' rejects.
    ''' </summary>
    Public Sub bilgial_chk()
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_chmst where ch_ad = @ch_ad", conS)
            cmd2S.Parameters.AddWithValue("@ch_ad", cmbch.Text)
            dread2S = cmd2S.ExecuteReader()
            dread2S.Read()

            lblchkod.Text = dread2S("ch_kod").ToString

            dread2S.Close()
            cmd2S.Dispose()
        Catch fff As Exception
            lblchkod.Text = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The lookup follows the type index, not lblsttip, so the goods table is searched when index 1
    ''' is selected even if cmbstok still holds fuel stocks.
    ''' </summary>
    Private Sub cmbstok_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbstok.LostFocus
        If (cmbstok.Text <> "") Then
            If (cmbtur.SelectedIndex = 0) Then
                akr_bilgial()
            ElseIf (cmbtur.SelectedIndex = 1) Then
                emt_bilgial()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks up a goods stock by name and fills code, purchase price, group, sale price, VAT rate
    ''' and its single unit. It then derives the pre-VAT unit price. For example, a price of 118 at
    ''' rate 18 gives 118 / 1,18 = 100,000. Only the rates 0, 1, 8, 10, 18 and 20 have a divisor;
    ''' any other rate gives 0.
    ''' </summary>
    Public Sub emt_bilgial()
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_emtstk where stk_ad = @stk_ad", conS)
            cmd2S.Parameters.AddWithValue("@stk_ad", cmbstok.Text)
            dread2S = cmd2S.ExecuteReader()
            dread2S.Read()
            txtstokkod.Text = dread2S("stk_kod").ToString
            stgelenalfiyat = paraformat(dread2S("alisfiyat").ToString, "2", True)
            lblstgrpint.Text = dread2S("grpint").ToString
            lblstguncelsat.Text = dread2S("satisfiyat1").ToString
            ' Multiplying by 1 turns the text into a number, so the rate comparisons below see a
            ' numeric value.
            txtkdvyuzde.Text = dread2S("aliskdv").ToString * 1

            cmbbirim.Items.Clear()
            ' Goods have one unit at index 0, so btnekle takes the unconverted path for them.
            cmbbirim.Items.Add(dread2S("birim").ToString)
            cmbbirim.SelectedIndex = 0

            ' Density 1 keeps any quantity and price unchanged for goods.
            txtkesafet.Text = "1"

            dread2S.Close()
            cmd2S.Dispose()
        Catch fff As Exception
            ' Code "0" makes btnekle refuse the row, and price "0" leads to txtbfiyat "0" below.
            txtstokkod.Text = "0"
            stgelenalfiyat = "0"
            lblstgrpint.Text = "0"

            dread2S.Close()
            cmd2S.Dispose()
        End Try
        ' A price that rakamkontrol rejects (mm = 0) gives a unit price of 0, and the VAT rate is
        ' not looked at.
        mm = rakamkontrol(stgelenalfiyat, False)
        If (mm = 0) Then
            txtbfiyat.Text = "0"
        Else

            'kdv yüzdesine göre birim fiyat hesaplamaları yapılacak
            'alış faturasında-b.fiyat hesaplaması - iskonto hesaplaması yapılmayacak.
            If ((txtkdvyuzde.Text * 1) = 0) Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1, "3", False)
            ElseIf ((txtkdvyuzde.Text * 1) = 1) Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.01, "3", False)
            ElseIf ((txtkdvyuzde.Text * 1) = 8) Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.08, "3", False)
            ElseIf ((txtkdvyuzde.Text * 1) = 10) Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.1, "3", False)
            ElseIf ((txtkdvyuzde.Text * 1) = 18) Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.18, "3", False)
            ElseIf ((txtkdvyuzde.Text * 1) = 20) Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.2, "3", False)
            Else
                txtbfiyat.Text = "0"
            End If

        End If
    End Sub

    ''' <summary>
    ''' Fuel version of emt_bilgial. It offers Litre at index 0 and Kg at index 1 and takes the
    ''' density from dkesafet for the kg conversion in btnekle; the price is derived the same way.
    ''' </summary>
    Public Sub akr_bilgial()
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_akrstk where stk_ad = @stk_ad", conS)
            cmd2S.Parameters.AddWithValue("@stk_ad", cmbstok.Text)
            dread2S = cmd2S.ExecuteReader()
            dread2S.Read()

            txtstokkod.Text = dread2S("stk_kod").ToString
            stgelenalfiyat = paraformat(dread2S("alisfiyat").ToString, "2", True)
            lblstgrpint.Text = dread2S("grpint").ToString
            lblstguncelsat.Text = dread2S("satisfiyat1").ToString
            txtkdvyuzde.Text = dread2S("aliskdv").ToString * 1

            cmbbirim.Items.Clear()
            cmbbirim.Items.Add("Litre")
            cmbbirim.Items.Add("Kg")
            cmbbirim.SelectedIndex = 0

            ' The stock's default density; the user can overwrite it before adding the row.
            txtkesafet.Text = dread2S("dkesafet").ToString * 1

            dread2S.Close()
            cmd2S.Dispose()
        Catch fff As Exception
            ' On failure the same fallbacks apply: code "0" blocks the add and the price becomes
            ' 0.
            txtstokkod.Text = "0"
            stgelenalfiyat = "0"
            lblstgrpint.Text = "0"

            dread2S.Close()
            cmd2S.Dispose()
        End Try
        mm = rakamkontrol(stgelenalfiyat, False)
        If (mm = 0) Then
            txtbfiyat.Text = "0"
        Else

            'kdv yüzdesine göre birim fiyat hesaplamaları yapılacak
            'alış faturasında-b.fiyat hesaplaması -iskonto hesaplaması yapılmayacak.
            If ((txtkdvyuzde.Text * 1) = 0) Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1, "3", False)
            ElseIf ((txtkdvyuzde.Text * 1) = 1) Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.01, "3", False)
            ElseIf ((txtkdvyuzde.Text * 1) = 8) Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.08, "3", False)
            ElseIf ((txtkdvyuzde.Text * 1) = 10) Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.1, "3", False)
            ElseIf ((txtkdvyuzde.Text * 1) = 18) Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.18, "3", False)
            ElseIf ((txtkdvyuzde.Text * 1) = 20) Then
                txtbfiyat.Text = paraformat(stgelenalfiyat * 1 / 1.2, "3", False)
            Else
                txtbfiyat.Text = "0"
            End If

        End If
    End Sub

    ''' <summary>
    ''' Leaving any of the four numeric row fields runs the same normalising routine.
    ''' </summary>
    Private Sub txtmiktar_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtmiktar.LostFocus
        satirhesapla1()
    End Sub

    ''' <summary>
    ''' Replaces any row input that rakamkontrol rejects with a safe default: quantity, price and
    ''' VAT become "0" and density becomes "1". This way an unreadable density is not passed to the
    ''' division in btnekle, and a zero quantity is caught there.
    ''' </summary>
    Public Sub satirhesapla1()
        mm = rakamkontrol(txtmiktar.Text, False)
        If (mm = 0) Then
            txtmiktar.Text = "0"
        End If

        mm = rakamkontrol(txtbfiyat.Text, False)
        If (mm = 0) Then
            txtbfiyat.Text = "0"
        End If

        mm = rakamkontrol(txtkdvyuzde.Text, False)
        If (mm = 0) Then
            txtkdvyuzde.Text = "0"
        End If

        mm = rakamkontrol(txtkesafet.Text, False)
        If (mm = 0) Then
            txtkesafet.Text = "1"
        End If
    End Sub

    Private Sub txtkesafet_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtkesafet.LostFocus
        satirhesapla1()
    End Sub

    Private Sub txtbfiyat_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbfiyat.LostFocus
        satirhesapla1()
    End Sub

    Private Sub txtkdvyuzde_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtkdvyuzde.LostFocus
        satirhesapla1()
    End Sub

    ''' <summary>
    ''' Reloads cmbstok only when the kind changes, using lblsttip as the record of which list is
    ''' loaded. lblsoneklenen is not touched, so l_satirekle and kayitislemler can notice when rows
    ''' of the other kind are already in the list.
    ''' </summary>
    Private Sub cmbtur_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbtur.LostFocus
        If (cmbtur.SelectedIndex = 0) Then
            If (lblsttip.Text <> "A") Then
                cmbstok.Items.Clear()
                cmb_akrstokyukle(cmbstok)
                lblsttip.Text = "A"
            End If
        ElseIf (cmbtur.SelectedIndex = 1) Then
            If (lblsttip.Text <> "E") Then
                cmbstok.Items.Clear()
                cmb_yukleemtstok(cmbstok)
                lblsttip.Text = "E"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds one row. It needs a stock with a real code (not empty, "0" or "-") and a nonzero
    ''' quantity after normalising, then converts kg to litres, appends the row and updates the
    ''' total.
    ''' </summary>
    Private Sub btnekle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnekle.Click
        If (cmbstok.Text = "") Or (txtstokkod.Text = "") Or (txtstokkod.Text = "0") Or (txtstokkod.Text = "-") Then
            MsgBox("Stok Seçiniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Normalising first means txtmiktar is numeric text before it is multiplied below.
        satirhesapla1()
        If ((txtmiktar.Text * 1) = 0) Then
            MsgBox("Geçersiz Miktar !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' By default the entered price is used unchanged as the per-litre price.
        satiralfilitre = txtbfiyat.Text

        ' Index 0 means litres for fuel, or the single unit of a goods item. Any other index means
        ' kilograms, so quantity is divided by density and price is multiplied by it. For example,
        ' 1000 kg at 0,835 gives 1197,6 L, and 30,000 per kg gives 25,050 per litre. The litre quantity goes to
        ' column 7, which is what gets saved, and the per-litre price goes to column 9, which the
        ' stock movement receives.
        If (cmbbirim.SelectedIndex = 0) Then
            satirasillitre = txtmiktar.Text
        Else
            'miktar litre cinsine çevriliyor 
            satirasillitre = txtmiktar.Text * 1 / txtkesafet.Text * 1
            'fiyat litre fiyat esasına göre oluşturuluyor
            satiralfilitre = satiralfilitre * 1 * txtkesafet.Text * 1
        End If

        ' l_satirekle reads the converted values from these labels, not from the variables.
        lblsatiraLFiyatLitre.Text = satiralfilitre
        lblasillitre.Text = satirasillitre

        ' The button stays off while the row is added and the total recomputed.
        btnekle.Enabled = False
        l_satirekle()

        ' This runs even when l_satirekle refused the row, so the total always matches lv1.
        listehesapla()

        btnekle.Enabled = True

        ' Focus goes back to the stock box so the next row can be entered.
        Try
            cmbstok.Focus()
        Catch hata As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Clears the row inputs, including txtstokkod. The next add is refused until a stock lookup
    ''' fills the code again, which happens when cmbstok loses focus.
    ''' </summary>
    Public Sub satirtemizle()
        txtstokkod.Text = ""
        txtmiktar.Text = ""
        txtbfiyat.Text = ""
        txtkesafet.Text = ""
        txtkdvyuzde.Text = ""
    End Sub

    ''' <summary>
    ''' Appends the entered row in the ten-column layout that irsdetayyukle also uses. A non-empty
    ''' list only takes rows of the same kind as the last one added: after fuel rows, switching to
    ''' goods gives the warning and nothing is added.
    ''' </summary>
    Public Sub l_satirekle()
        If (lv1.Items.Count > 0) Then
            If (lblsttip.Text <> lblsoneklenen.Text) Then
                MsgBox("Daha Önce Farklı Cins Bir Stok Listeye Eklenmiş !", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If
        ' An empty list takes either kind, and that kind becomes the new marker.
        lblsoneklenen.Text = lblsttip.Text

        lv1.Items.Add(txtstokkod.Text, 0)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(cmbstok.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtmiktar.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(cmbbirim.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtkesafet.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtbfiyat.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtkdvyuzde.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblasillitre.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblstguncelsat.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblsatiraLFiyatLitre.Text)
        ' The inputs are cleared only when a row was actually added.
        satirtemizle()
    End Sub

    Public Sub listehesapla()
        ' An empty list shows a total of "0" and skips the loop.
        If (lv1.Items.Count = 0) Then
            lblalttoplam.Text = "0"
            Exit Sub
        End If
        toptoplam = "0"

        For i = 0 To lv1.Items.Count - 1
            ' The total adds column 7, which is the quantity converted to litres (or the goods
            ' unit), not an amount. For example, rows of 500 and 250 give 750,00. Rows loaded by
            ' irsdetayyukle carry litres in this column.
            toptoplam = ((toptoplam * 1) + lv1.Items(i).SubItems.Item(7).Text * 1)
        Next
        ' The sum is formatted for display and is saved as the note's total by kayitislemler.
        lblalttoplam.Text = paraformat(toptoplam, "2", True)
    End Sub

    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub

    ''' <summary>
    ''' Saves the note. It checks that rows exist and that the kind matches, fills in defaults for
    ''' description, special code and note number, and checks the account. It then locks the entry,
    ''' writes the header, and on success writes the rows. If the header write fails, the controls
    ''' are unlocked and nothing else is written.
    ''' </summary>
    Public Sub kayitislemler()
        If (lv1.Items.Count = 0) Then
            MsgBox("Liste Boş !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If (lblsoneklenen.Text <> lblsttip.Text) Then
            MsgBox("Listedeki ürün(ler)le, irsaliye tipi uyuşmuyor !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' An empty description becomes the note type text, for example "Emtia İrsaliyesi".
        txtaciklama.Text = Trim(txtaciklama.Text)
        If (txtaciklama.Text = "") Then
            txtaciklama.Text = cmbtur.Text
        End If

        txtozelkod.Text = Trim(txtozelkod.Text)
        If (txtozelkod.Text = "") Then
            txtozelkod.Text = "0"
        End If

        txtirsno.Text = Trim(txtirsno.Text)
        If (txtirsno.Text = "") Then
            ' An empty note number is generated by belgenoolustur.
            txtirsno.Text = belgenoolustur()
        End If

        ' The defaults above stay in the fields even when this check stops the save.
        If (cmbch.Text = "") Or (lblchkod.Text = "") Or (lblchkod.Text = "0") Then
            MsgBox("Cari Hesap Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        GroupSet1.Enabled = False
        GroupSet2.Enabled = False
        btnkaydet.Enabled = False
        cmm_kaydet.Enabled = False

        ' Keeps the first ten characters of the date's text and the hours and minutes of dtsaat; a
        ' time of 14:30:15 gives "14:30". This stamp is passed to every stock movement.
        islemtarih = dttarih.Value.Date.ToString.Substring(0, 10) + " " + dtsaat.Value.TimeOfDay.ToString.Substring(0, 5)
        If (cmbtur.SelectedIndex = 0) Then
            If (lbldurum.Text = "y") Then
                ' A new fuel note gets an id of "AIR" followed by sidolustur's value, and the rows
                ' and movements then share it.
                lblirsid.Text = "AIR" & sidolustur()
                xirs_akaryakit_M(lblchkod.Text, cmbch.Text, txtirsno.Text, _
                               txtozelkod.Text, dttarih.Value.ToShortDateString, lblirsid.Text, _
                               txtaciklama.Text, cmbtur.Text, lblalttoplam.Text)
                ' int_irsmst is 0 after a failed header write; the note stays in edit state so it
                ' can be saved again.
                If (int_irsmst = 0) Then
                    MsgBox("İrsaliye Kaydedilmedi." & vbNewLine & "Daha Fazla Hata Detayı İçin Log Dosyasını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation, "Hata !")
                    btnkaydet.Enabled = True
                    cmm_kaydet.Enabled = True
                    GroupSet1.Enabled = True
                    GroupSet2.Enabled = True
                    Exit Sub
                End If
                irsdetaykaydet(True)
            ElseIf (lbldurum.Text = "d") Then
                ' When editing, the note header is written again under the same lblirsid first.
                ' Only when that succeeds are the old header, detail rows and stock movements
                ' deleted (siliverirs removes every header row of lblirsid), and the note is
                ' written again.
                xirs_akaryakit_M(lblchkod.Text, cmbch.Text, txtirsno.Text, _
                         txtozelkod.Text, dttarih.Value.ToShortDateString, lblirsid.Text, _
                         txtaciklama.Text, cmbtur.Text, lblalttoplam.Text)
                If (int_irsmst = 0) Then
                    MsgBox("İrsaliye Kaydedilmedi." & vbNewLine & "Daha Fazla Hata Detayı İçin Log Dosyasını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation, "Hata !")
                    btnkaydet.Enabled = True
                    cmm_kaydet.Enabled = True
                    GroupSet1.Enabled = True
                    GroupSet2.Enabled = True
                    Exit Sub
                End If
                ' True keeps the form open and skips the deletion message.
                siliverirs(True)
                Application.DoEvents()
                xirs_akaryakit_M(lblchkod.Text, cmbch.Text, txtirsno.Text, _
                         txtozelkod.Text, dttarih.Value.ToShortDateString, lblirsid.Text, _
                         txtaciklama.Text, cmbtur.Text, lblalttoplam.Text)
                irsdetaykaydet(True)
            End If
        Else
            If (lbldurum.Text = "y") Then
                ' New goods notes use the "EIR" prefix.
                lblirsid.Text = "EIR" & sidolustur()
                xirs_emtia_M(lblchkod.Text, cmbch.Text, txtirsno.Text, _
                               txtozelkod.Text, dttarih.Value.ToShortDateString, lblirsid.Text, _
                               txtaciklama.Text, cmbtur.Text, lblalttoplam.Text)
                If (int_irsmst = 0) Then
                    MsgBox("İrsaliye Kaydedilmedi." & vbNewLine & "Daha Fazla Hata Detayı İçin Log Dosyasını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation, "Hata !")
                    btnkaydet.Enabled = True
                    cmm_kaydet.Enabled = True
                    GroupSet1.Enabled = True
                    GroupSet2.Enabled = True
                    Exit Sub
                End If
                irsdetaykaydet(False)
            ElseIf (lbldurum.Text = "d") Then
                ' Same order as the fuel branch.
                xirs_emtia_M(lblchkod.Text, cmbch.Text, txtirsno.Text, _
                               txtozelkod.Text, dttarih.Value.ToShortDateString, lblirsid.Text, _
                               txtaciklama.Text, cmbtur.Text, lblalttoplam.Text)
                If (int_irsmst = 0) Then
                    MsgBox("İrsaliye Kaydedilmedi." & vbNewLine & "Daha Fazla Hata Detayı İçin Log Dosyasını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation, "Hata !")
                    btnkaydet.Enabled = True
                    cmm_kaydet.Enabled = True
                    GroupSet1.Enabled = True
                    GroupSet2.Enabled = True
                    Exit Sub
                End If
                siliverirs(True)
                Application.DoEvents()
                xirs_emtia_M(lblchkod.Text, cmbch.Text, txtirsno.Text, _
                         txtozelkod.Text, dttarih.Value.ToShortDateString, lblirsid.Text, _
                         txtaciklama.Text, cmbtur.Text, lblalttoplam.Text)
                irsdetaykaydet(False)
            End If
        End If

        ' Reached for both new and edited notes once the rows are written.
        MsgBox("İrsaliye Kaydedildi !", MsgBoxStyle.Information)

        ' Back to idle, and the list form is reloaded if it is open.
        xacilisset()
        If (frm_irsalliste.Visible = True) Then
            frm_irsalliste.listeyukle()
        End If
    End Sub

    ''' <summary>
    ''' Writes each lv1 row as a detail record and a stock movement under lblirsid. The movement
    ''' kind is "AIR" for fuel and "EIR" for goods.
    ''' </summary>
    Public Sub irsdetaykaydet(ByVal akaryakitmi_ As Boolean)
        Dim mylv As ListViewItem

        If (akaryakitmi_ = True) Then
            For i = 0 To lv1.Items.Count - 1
                mylv = lv1.Items(i)
                ' Each detail row gets litres (column 7), density (4), the per-litre price (9),
                ' sale price (8) and VAT (6). The stock movement gets litres and the per-litre
                ' price. sidolustur is called once per row, and every row shares lblirsid.
                xirs_akr_detay(lblirsid.Text, lblchkod.Text, cmbch.Text, txtirsno.Text, _
                                      dttarih.Value.ToShortDateString, mylv.Text, _
                                      mylv.SubItems.Item(1).Text, mylv.SubItems.Item(7).Text, _
                                      mylv.SubItems.Item(4).Text, mylv.SubItems.Item(9).Text, _
                                      mylv.SubItems.Item(8).Text, mylv.SubItems.Item(6).Text)
                Application.DoEvents()

                xakarhrk(mylv.Text, islemtarih, txtirsno.Text, txtaciklama.Text, mylv.SubItems.Item(7).Text, _
                         "0", cmbtur.Text, mylv.SubItems.Item(9).Text, "0", "0", "0", "0", "0", "AIR", _
                         lblirsid.Text, sidolustur, "0", 0, True, conS)
                mylv = Nothing
            Next
        Else
            For i = 0 To lv1.Items.Count - 1
                mylv = lv1.Items(i)
                ' Goods detail rows get column 5, the entered unit price, where fuel rows get the
                ' per-litre price from column 9.
                xirs_emt_detay(lblirsid.Text, lblchkod.Text, cmbch.Text, txtirsno.Text, _
                                      dttarih.Value.ToShortDateString, mylv.Text, _
                                      mylv.SubItems.Item(1).Text, mylv.SubItems.Item(7).Text, _
                                      mylv.SubItems.Item(4).Text, mylv.SubItems.Item(5).Text, _
                                      mylv.SubItems.Item(8).Text, mylv.SubItems.Item(6).Text)
                Application.DoEvents()

                ' The goods movement also gets the per-litre price (column 9) and the depot
                ' currently shown in cmbdepo.
                xemthrk(mylv.Text, islemtarih, txtirsno.Text, txtaciklama.Text, mylv.SubItems.Item(7).Text, _
                         "0", cmbtur.Text, mylv.SubItems.Item(9).Text, "0", "0", "0", "0", "0", "EIR", _
                         lblirsid.Text, sidolustur, "0", "0", 0, CInt(cmbdepo.Text * 1), True)
                mylv = Nothing
            Next
        End If
    End Sub

    Private Sub cmm_kaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_kaydet.Click
        kayitislemler()
    End Sub

    ''' <summary>
    ''' Deletes a loaded note after checks and a confirmation. A note without an id or account, or
    ''' one whose lblsahip begins with "FTR", is refused.
    ''' </summary>
    Private Sub cmmsill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmsill.Click
        If (lblirsid.Text = "") Or (lblirsid.Text = "0") Or (cmbch.Text = "") Or (lblchkod.Text = "") Or (lblchkod.Text = "0") Then
            MsgBox("İrsaliye Seçiniz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The length check keeps Substring(0, 3) from throwing on shorter text.
        If (Len(lblsahip.Text) > 2) Then
            If (lblsahip.Text.Substring(0, 3) = "FTR") Then
                MsgBox("Bu İrsaliye Faturalanmış." + vbNewLine & _
                      "Silinemez !", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        ans = MsgBox("Seçili " + txtirsno.Text + " No'lu," + cmbch.Text + " İrsaliyesi Silinsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
        If (ans = vbNo) Then
            Exit Sub
        End If

        'Verileri Sil
        siliverirs(False)
    End Sub

    ''' <summary>
    ''' Removes the stock movements that carry this note's id and then the detail records. For each
    ''' stock in lvilk, the snapshot taken at load, it calls push_akrkart or push_emtkart with "*",
    ''' so stocks removed from lv1 during an edit are still covered. With False it also confirms,
    ''' refreshes the list form and closes.
    ''' </summary>
    Public Sub siliverirs(ByVal duzeltmeicinmi_ As Boolean)
        If (cmbtur.SelectedIndex = 0) Then
            'Akaryakıt

            delete_akrhrk_karsikod(lblirsid.Text, False)

            ' lvilk is empty for a note that was never loaded, so no stock is pushed then.
            If (lvilk.Items.Count > 0) Then
                For i = 0 To lvilk.Items.Count - 1
                    push_akrkart(lvilk.Items(i).Text, "*")
                Next
            End If

        Else
            'Emtia
            delete_emthrk_karsikod(lblirsid.Text)

            If (lvilk.Items.Count > 0) Then
                For i = 0 To lvilk.Items.Count - 1
                    ' The depot is whatever cmbdepo currently shows: belirle sets it from the
                    ' note's stock movements, and the user may change it during an edit.
                    push_emtkart(lvilk.Items.Item(i).Text, "*", (CInt(cmbdepo.Text * 1)))
                Next
            End If

        End If


        ' Detail records are deleted only after the movements and stock pushes.
        If (cmbtur.SelectedIndex = 0) Then delete_akrirsdetay(lblirsid.Text) Else delete_emtirsdetay(lblirsid.Text)

        ' An edit (True) goes on to rewrite the note in kayitislemler, so the form stays open.
        If (duzeltmeicinmi_ = False) Then
            MsgBox("Silme Başarılı !", MsgBoxStyle.OkOnly)

            If (frm_irsalliste.Visible = True) Then
                frm_irsalliste.listeyukle()
            End If
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Escape on the new button also closes the form.
    ''' </summary>
    Private Sub btnyeni_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles btnyeni.KeyPress
        If (e.KeyChar = Chr(27)) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Puts a loaded note into edit state (lbldurum "d") after the same checks as delete. The type
    ''' box is locked so the index stays on the tables the note was stored in, which kayitislemler
    ''' and siliverirs both choose by.
    ''' </summary>
    Private Sub cmmduzelt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmduzelt.Click
        If (lblirsid.Text = "") Or (lblirsid.Text = "0") Or (cmbch.Text = "") Or (lblchkod.Text = "") Or (lblchkod.Text = "0") Then
            MsgBox("Fatura Seçiniz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If (Len(lblsahip.Text) > 2) Then
            If (lblsahip.Text.Substring(0, 3) = "FTR") Then
                MsgBox("Bu İrsaliye Faturalanmış." + vbNewLine & _
                      "Düzeltilemez !", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        GroupSet1.Enabled = True
        GroupSet2.Enabled = True
        lbldurum.Text = "d"
        cmmduzelt.Enabled = False
        cmm_yeni.Enabled = False
        btnyeni.Enabled = False
        cmm_kaydet.Enabled = True
        btnkaydet.Enabled = True
        cmm_vazgec.Enabled = True
        btnvazgec.Enabled = True
        cmmsill.Enabled = False
        cmbtur.Enabled = False
        Try
            txtozelkod.Focus()
        Catch hata As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Sets mm to 1 and kk to the selected row's code when lv1 has a selection; with none,
    ''' SelectedItems(0) throws and mm becomes 0.
    ''' </summary>
    Public Sub sasecilimi()
        Try
            kk = lv1.SelectedItems.Item(0).Text
            mm = 1
        Catch dexcc As Exception
            mm = 0
        End Try
    End Sub

    ''' <summary>
    ''' Removes the selected row after confirmation and recomputes the total. lvilk is not changed,
    ''' so an edit-save still pushes that stock.
    ''' </summary>
    Private Sub lv1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv1.DoubleClick
        If (lv1.Items.Count = 0) Then Exit Sub
        ' mm is shared, so it is cleared before sasecilimi sets it.
        mm = 0
        sasecilimi()
        If (mm = 0) Then Exit Sub

        ans = MsgBox("Satır Girişi Siliniyor..", MsgBoxStyle.YesNo, "Onay")
        If (ans = vbNo) Then Exit Sub

        lv1.Items.Remove(lv1.SelectedItems.Item(0))
        listehesapla()
    End Sub

    ''' <summary>
    ''' Type changes are handled in cmbtur_LostFocus, where the stock list is swapped; nothing
    ''' happens on selection.
    ''' </summary>
    Private Sub cmbtur_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbtur.SelectedIndexChanged

    End Sub
End Class
