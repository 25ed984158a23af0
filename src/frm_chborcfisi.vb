''' <summary>
''' Lets the user build a slip of type "Borç Fişi" or "Alacak Fişi" for the account chosen in cmbch,
''' collect its stock lines in lv1 and post it through kayitislemler, or open a saved slip through
''' belirle and delete it with cmmsill. Entry runs as a chain of Enter-key handlers that move focus
''' from field to field. Meanwhile LostFocus handlers fill codes, prices, plates and the due date
''' from the database through the shared conS connection, cmd2S command and dread2S reader. Each
''' line is priced by satirhesapla1 or satirhesapla2 and appended by listeyeal as a ten-column row,
''' and listehesapla recomputes the totals into lblaratoplam and lbliskonto. Saving validates the
''' form, writes master and detail rows, posts the account, expense, discount and counter-side
''' movements, and returns to the idle state of xacilisset; the labels lblchkod, lblfisid,
''' lblkarsikartkod and lblsttip carry state between these handlers, so the order in which they are
''' filled matters.
''' </summary>
Public Class frm_chborcfisi
    ''' <summary>
    ''' Scratch values shared between methods: gelsatirtur is the row type in fisdetayyukle, the
    ''' aravade fields and sonvade build the type-2 due date in vadehesapla, satirisktutar is a line
    ''' discount in listeyeal, and aratop and isktop accumulate totals in listehesapla. They are
    ''' Object so they can hold text and numbers in turn.
    ''' </summary>
    Dim aravadegun, aravadeay, gelsatirtur, aravadeyil, sonvade, satirisktutar, aratop, isktop As Object
    ''' <summary>
    ''' plkkayitlichkod receives the account code get_chkod_plakadan returns for the entered plate.
    ''' masrafkodu is filled only when the expense amount is above zero, which is also the only case
    ''' in which it is read.
    ''' </summary>
    Dim plkkayitlichkod, masrafkodu As Object
    ''' <summary>
    ''' Holds the "K"-prefixed id generated during a save, passed to both main xcarihrk postings.
    ''' </summary>
    Dim ssid2 As Object
    ''' <summary>
    ''' The dst fields carry code, quantity and unit price of the first three list rows into the
    ''' xcarihrk calls. A row that does not exist gets code "-" and zeros.
    ''' </summary>
    Dim dst1kod, dst1bf, dst2kod, dst2bf, dst3kod As Object
    Dim dst3bf, dst1mik, dst2mik, dst3mik As String
    ''' <summary>
    ''' karsiislemturu is the slip type written on the counter account, always the opposite of the
    ''' main slip type. yenikarbelgeid is the separate id that the counter posting and its detail
    ''' rows share.
    ''' </summary>
    Dim karsiislemturu, yenikarbelgeid As String
    ''' <summary>
    ''' The date one month after dttarih; its month and year form the type-2 due date.
    ''' </summary>
    Dim biraysonrasi As DateTime
    ''' <summary>
    ''' Index of the row fisdetayyukle is filling. Rows are addressed by it right after adding, so
    ''' it must stay equal to lv1.Items.Count - 1.
    ''' </summary>
    Dim ingCount As Integer

    ''' <summary>
    ''' Fixes the size, fills the fixed choice lists, loads the account, stock and expense lists,
    ''' and ends in the idle state of xacilisset. Nothing can be edited until btnyeni or cmm_yeni
    ''' switches to the edit state.
    ''' </summary>
    Private Sub frm_chborcfisi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 890
        Me.Height = 612
        cmbsttur.Items.Clear()
        cmbsttur.Items.Add("AKR")
        cmbsttur.Items.Add("EMT")
        cmbsttur.SelectedIndex = 0
        cmbfistur.Items.Clear()
        ' The position of these entries matters more than their text: kayitislemler, stoklariisle
        ' and the SelectionChangeCommitted handler branch on SelectedIndex 0 and 1.
        cmbfistur.Items.Add("Borç Fişi")
        cmbfistur.Items.Add("Alacak Fişi")
        cmbfistur.SelectedIndex = 0
        cmbfiyatsec.Items.Clear()
        ' Index 0, 1 and 2 choose satisfiyat1, satisfiyat2 or alisfiyat in akr_bilgial and
        ' emt_bilgial.
        cmbfiyatsec.Items.Add("Satış-1")
        cmbfiyatsec.Items.Add("Satış-2")
        cmbfiyatsec.Items.Add("Alış")
        cmbfiyatsec.SelectedIndex = 0
        cmbdepo.Items.Clear()
        cmbdepo.Items.Add("1")
        cmbdepo.Items.Add("2")
        cmbdepo.Items.Add("3")
        cmbdepo.Items.Add("4")
        cmbdepo.Items.Add("5")
        cmbdepo.Items.Add("6")
        Try
            ' Branch number n selects item n-1, so "3" picks depot "3". Text that is not a number,
            ' or a number outside 1 to 6, throws, and the catch falls back to the first depot.
            cmbdepo.SelectedIndex = CDbl(MDI1.lb_sube.Text) * 1 - 1
        Catch ex As Exception
            cmbdepo.SelectedIndex = 0
        End Try
        cmbkarsitur.Items.Clear()
        ' Index 0, 1 and 2 decide how cmbkarsikart is filled, how lblkarsikartkod is resolved and
        ' which counter posting kayitislemler makes.
        cmbkarsitur.Items.Add("Stok Kartları")
        cmbkarsitur.Items.Add("Gelir-Gider")
        cmbkarsitur.Items.Add("Müşteri-Satıcı")
        cmbkarsitur.SelectedIndex = 0
        cmbmasraf.Items.Clear()
        cmbch.Items.Clear()
        cmb_yuklechkmst(cmbch)
        cmbstok.Items.Clear()
        cmb_yukleakrstok(cmbstok)
        cmbmasraf.Items.Clear()
        ' Item 0 is a placeholder; kayitislemler refuses a positive expense amount while it is
        ' still selected.
        cmbmasraf.Items.Add("Seçiniz..")
        cmb_ggyukle_gider(cmbmasraf)
        xacilisset()

    End Sub
    ''' <summary>
    ''' Opens a saved slip. The id and account code must be in their labels before fisustbilgial
    ''' runs, because its query filters on both. Delete is enabled here, but the input groups are
    ''' not.
    ''' </summary>
    Public Sub belirle(ByVal fisid_ As String, ByVal chkod_ As String, ByVal chad_ As String)
        lblchkod.Text = chkod_
        cmbch.Text = chad_
        lblfisid.Text = fisid_
        fisustbilgial()
        cmmsill.Enabled = True
        fisdetayyukle()
    End Sub
    ''' <summary>
    ''' Rebuilds lv1 from the tbl_ychfisdet rows of the slip in lblfisid, using the same ten-column
    ''' layout listeyeal writes, so detaytara and the save loop can read either. Columns 6 to 9 are
    ''' filled with "0" here.
    ''' </summary>
    Public Sub fisdetayyukle()
        lv1.Items.Clear()
        ingCount = 0
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_ychfisdet where fibelgid = @fibelgid", conS)
            cmd2S.Parameters.AddWithValue("@fibelgid", lblfisid.Text)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read = True
                ' ext6 of 0 marks an AKR row and anything else EMT, matching the 1/0 value
                ' kayitislemler writes through save_chfisdetay. A null or non-numeric ext6 throws,
                ' and the catch ends loading with the rows read so far.
                If CDbl(dread2S.Item("ext6").ToString) * 1 = 0 Then
                    gelsatirtur = "AKR"
                Else
                    gelsatirtur = "EMT"
                End If
                lv1.Items.Add(CStr(gelsatirtur), 0)
                lv1.Items(ingCount).SubItems.Add(dread2S.Item("stkkod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S.Item("stkad").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S.Item("miktar").ToString, "3"))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S.Item("bfiyat").ToString, "3"))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S.Item("tutar").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add("0")
                lv1.Items(ingCount).SubItems.Add("0")
                lv1.Items(ingCount).SubItems.Add("0")
                lv1.Items(ingCount).SubItems.Add("0")
                ingCount = ingCount + 1
            Loop
            dread2S.Close()
            cmd2S.Dispose()
            tl_mesaj.Text = CStr(lv1.Items.Count) & " Detay "
        Catch ex As Exception
            ' The reader and command are closed on failure too. Without MARS a connection allows
            ' only one open reader, so this frees conS for the next query.
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Fills the header from the tbl_ychfismst row matching both the slip id and the account code.
    ''' cmbkarsikart and cmbmasraf are cut down to the single stored name at index 0. If no row
    ''' matches, Read returns False and the first Item access throws, so the catch sets the same
    ''' defaults bilgial_chk uses.
    ''' </summary>
    Public Sub fisustbilgial()
        cmbkarsikart.Items.Clear()
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_ychfismst where fibelgid = @fibelgid and borhkod = @borhkod", conS)
            cmd2S.Parameters.AddWithValue("@fibelgid", lblfisid.Text)
            cmd2S.Parameters.AddWithValue("@borhkod", lblchkod.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            ' Setting Text selects a list entry only when the stored text equals one, and the
            ' SelectedIndex checks in kayitislemler rely on that.
            cmbfistur.Text = dread2S.Item("borhtur").ToString
            lblchbakiye.Text = paraformat(dread2S.Item("borhbak").ToString, "2", True)
            cmbkarsitur.Text = dread2S.Item("alchtur").ToString
            cmbkarsikart.Items.Add(dread2S.Item("alchadi").ToString)
            cmbkarsikart.SelectedIndex = 0
            lblkarsikartkod.Text = dread2S.Item("alchkod").ToString
            cmbfiyatsec.Text = dread2S.Item("alcfisecim").ToString
            ' Value is converted implicitly from the stored text. The Text assignment that follows
            ' is tried separately and its failure ignored.
            dttarih.Value = dread2S.Item("blgtarih").ToString
            Try
                dttarih.Text = dread2S.Item("blgtarih").ToString
            Catch ex As Exception
            End Try
            dtvade.Value = dread2S.Item("blgvade").ToString
            Try
                dtvade.Text = dread2S.Item("blgvade").ToString
            Catch ex As Exception
            End Try
            cmbdepo.Text = dread2S.Item("emtdepo").ToString
            txtbelgeno.Text = dread2S.Item("blgblgno").ToString
            cmbplaka.Text = dread2S.Item("blgplaka").ToString
            txtaciklama.Text = dread2S.Item("blgack").ToString
            ' CDbl rejects an empty or non-numeric value, which ends the header load in the catch
            ' with the later fields unset.
            txtmasraf.Text = CDbl(dread2S.Item("blgmasraf").ToString) * 1
            cmbmasraf.Items.Clear()
            cmbmasraf.Items.Add(dread2S.Item("blggider").ToString)
            cmbmasraf.SelectedIndex = 0
            lblaratoplam.Text = paraformat(dread2S.Item("alttoplam").ToString, "2", True)
            lbliskonto.Text = paraformat(dread2S.Item("altiskonto").ToString, "2", True)
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            ' lblchkod "0" is the code kayitislemler rejects, so a slip whose header failed to
            ' load cannot be saved as is.
            lblchkod.Text = "0"
            lblchbakiye.Text = "0"
            lblchgrpint1.Text = "0"
            lblchvade.Text = "30"
            txtiskonto.Text = "0"
            lblvadeturu.Text = "1"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Idle state: the three input groups and the save, cancel and delete controls are off, and
    ''' only "new" is on. Used at load, on cancel and after a successful save.
    ''' </summary>
    Public Sub xacilisset()
        GroupSet1.Enabled = False
        GroupSet2.Enabled = False
        GroupSet3.Enabled = False
        btnyeni.Enabled = True
        cmm_yeni.Enabled = True
        btnkaydet.Enabled = False
        cmm_kaydet.Enabled = False
        btnvazgec.Enabled = False
        cmm_vazgec.Enabled = False
        cmmsill.Enabled = False
    End Sub
    ''' <summary>
    ''' Edit state for a new slip: clears the entry fields through temizle, opens the groups and
    ''' save/cancel, and turns delete off.
    ''' </summary>
    Public Sub xyeniset()
        temizle()
        GroupSet1.Enabled = True
        GroupSet2.Enabled = True
        GroupSet3.Enabled = True
        btnyeni.Enabled = False
        cmm_yeni.Enabled = False
        btnkaydet.Enabled = True
        cmm_kaydet.Enabled = True
        btnvazgec.Enabled = True
        cmm_vazgec.Enabled = True
        cmmsill.Enabled = False
        Try
            cmbfistur.Focus()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnvazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnvazgec.Click
        xacilisset()
    End Sub
    Private Sub cmm_vazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_vazgec.Click
        xacilisset()
    End Sub
    Private Sub btnyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeni.Click
        xyeniset()
    End Sub
    Private Sub cmm_yeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_yeni.Click
        xyeniset()
    End Sub
    ''' <summary>
    ''' Resets line fields, list and totals for a new slip. cmbmasraf is reloaded because
    ''' fisustbilgial may have cut it down to one stored name. Account, plate, header combos and
    ''' lblfisid keep their values.
    ''' </summary>
    Public Sub temizle()
        txtaciklama.Text = ""
        txtbelgeno.Text = ""
        txtbfiyat.Text = ""
        txtiskonto.Text = ""
        txtmasraf.Text = ""
        txtmiktar.Text = ""
        txtstokkod.Text = ""
        txttutar.Text = ""
        tl_mesaj.Text = "Yeni Fiş Girişi"
        lv1.Items.Clear()
        lblaratoplam.Text = "0"
        lbliskonto.Text = "0"
        txtmasraf.Text = "0"
        cmbmasraf.Items.Clear()
        cmbmasraf.Items.Add("Seçiniz..")
        cmb_ggyukle_gider(cmbmasraf)
        cmbmasraf.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Enter moves on to the price choice; Escape closes the form from this first field.
    ''' </summary>
    Private Sub cmbfistur_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbfistur.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            cmbfiyatsec.Focus()
        ElseIf e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub
    Private Sub cmbfiyatsec_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbfiyatsec.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            cmbch.Focus()
        End If
    End Sub
    Private Sub cmbch_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbch.GotFocus
        tl_mesaj.Text = "F7 > Cari Bul / Ekle"
    End Sub
    ''' <summary>
    ''' F7 opens frm_aracari with "CHFISB1" for the main account box; cmbkarsikart and btnxc2 pass
    ''' "CHFISB2" instead.
    ''' </summary>
    Private Sub cmbch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbch.KeyDown
        If e.KeyCode = Keys.F7 Then
            frm_aracari.Show()
            frm_aracari.belirle("CHFISB1")
        End If
    End Sub
    Private Sub cmbch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbch.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            cmbplaka.Focus()
        End If
    End Sub
    Private Sub cmbplaka_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbplaka.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            txtiskonto.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter is handled first. The filter below would also swallow it, since it is not a digit.
    ''' </summary>
    Private Sub txtiskonto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtiskonto.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            txtaciklama.Focus()
        End If
        ' Only digits, Backspace and comma get through. A dot or minus sign is dropped, so no
        ' negative value can be typed here.
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub txtaciklama_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtaciklama.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            dttarih.Focus()
        End If
    End Sub
    Private Sub dttarih_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dttarih.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            dtvade.Focus()
        End If
    End Sub
    Private Sub dtvade_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dtvade.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            txtbelgeno.Focus()
        End If
    End Sub
    Private Sub txtbelgeno_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbelgeno.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            cmbdepo.Focus()
        End If
    End Sub
    Private Sub cmbdepo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbdepo.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            cmbkarsitur.Focus()
        End If
    End Sub
    Private Sub cmbkarsitur_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbkarsitur.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            cmbkarsikart.Focus()
        End If
    End Sub
    Private Sub cmbkarsikart_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbkarsikart.GotFocus
        If cmbkarsitur.Text = "Müşteri-Satıcı" Then
            tl_mesaj.Text = "F7 > Cari Bul / Ekle"
        Else
            tl_mesaj.Text = "Karşı Tür Seçimi.."
        End If
    End Sub
    Private Sub cmbkarsikart_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbkarsikart.KeyDown
        If cmbkarsitur.Text = "Müşteri-Satıcı" Then
            If e.KeyCode = Keys.F7 Then
                frm_aracari.Show()
                frm_aracari.belirle("CHFISB2")
            End If
        End If
    End Sub
    Private Sub cmbkarsikart_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbkarsikart.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            txtmasraf.Focus()
        End If
    End Sub
    Private Sub txtmasraf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtmasraf.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            cmbmasraf.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub cmbmasraf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbmasraf.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            cmbsttur.Focus()
        End If
    End Sub
    Private Sub cmbsttur_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbsttur.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            ' Skips the code box when it is disabled.
            If txtstokkod.Enabled = True Then
                txtstokkod.Focus()
            Else
                cmbstok.Focus()
            End If
        End If
    End Sub
    Private Sub txtstokkod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtstokkod.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            cmbstok.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Character 10 (line feed, as Ctrl+Enter produces) jumps straight to the save button from any
    ''' line field.
    ''' </summary>
    Private Sub cmbstok_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbstok.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            txtmiktar.Focus()
        ElseIf e.KeyChar = ChrW(10) Then
            btnkaydet.Focus()
        End If
    End Sub
    Private Sub txtmiktar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtmiktar.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            ' The price box is disabled by akr_bilgial or emt_bilgial when the stock's flag column
            ' is not "True"; it is then skipped, so the amount comes next.
            If txtbfiyat.Enabled = True Then
                txtbfiyat.Focus()
            Else
                txttutar.Focus()
            End If
        ElseIf e.KeyChar = ChrW(10) Then
            btnkaydet.Focus()
        End If
        ' Same filter as txtiskonto: digits, Backspace and comma only.
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub txtbfiyat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbfiyat.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            txttutar.Focus()
        ElseIf e.KeyChar = ChrW(10) Then
            btnkaydet.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub txttutar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttutar.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            ' Leaving txttutar runs satirhesapla2 through its LostFocus handler before btnekle
            ' gets focus.
            btnekle.Focus()
        ElseIf e.KeyChar = ChrW(10) Then
            btnkaydet.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub
    ''' <summary>
    ''' Validates in a fixed order and stops at the first failure with a message. Nothing is written
    ''' before all checks pass, except that an unknown plate may already be stored by save_chplaka.
    ''' Only then are the ids generated and the master, expense, detail, account, discount and
    ''' counter-side records posted, in that order.
    ''' </summary>
    Public Sub kayitislemler()
        ' "Alacak Fişi" may not use "Stok Kartları" as its counter type, which is why stoklariisle
        ' only handles slip index 0.
        If cmbfistur.SelectedIndex = 1 Then
            If cmbkarsitur.SelectedIndex = 0 Then
                MsgBox("Alacak Fişinde Karşı Hesap Stok Kartları Olamaz !", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If
        If lv1.Items.Count = 0 Then
            MsgBox("Liste Boş !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' "0" is the code bilgial_chk leaves after a failed lookup, so an account name that
        ' matched no row is refused here.
        If cmbch.Text = "" Or lblchkod.Text = "0" Or lblchkod.Text = "-" Or lblchkod.Text = "" Then
            MsgBox("Catri Hesap Seçiniz..!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If cmbplaka.Text = "" Then
            MsgBox("Plaka Belirtiniz.. !", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
            ' A plate must belong to this account. get_chkod_plakadan returning "0" offers to
            ' register the plate under lblchkod; any other code that differs from lblchkod blocks
            ' the save.
            plkkayitlichkod = get_chkod_plakadan(cmbplaka.Text)
            If plkkayitlichkod = "0" Then
                ans = MsgBox("Bu Plaka Kayıtlı Değil !" & vbCrLf & "Şimdi Kaydedilsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
                If ans = vbNo Then Exit Sub
                ' The plate is stored for the current account with "-" and "0" fillers and the
                ' branch and label values from MDI1.
                save_chplaka(sidolustur, CStr(lblchkod.Text), cmbch.Text, cmbplaka.Text, "-", "-", "-", "-", "-", "0", "0", "Otomatik Ekleme BF", 0, MDI1.lb_sube.Text, MDI1.lblstrCN.Text)
            Else
                If plkkayitlichkod <> lblchkod.Text Then
                    MsgBox("Bu Plaka Başka Bir Cari Hesapta Kayıtlı !" & vbCrLf & MDI1.lblkaplakacari.Text, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If
        End If
        texttrim(Me)
        ' Empty description and document number get defaults here, because every posting below
        ' writes them.
        If txtaciklama.Text = "" Then txtaciklama.Text = cmbfistur.Text
        If txtbelgeno.Text = "" Then txtbelgeno.Text = belgenoolustur()

        ' An expense amount that rakamkontrol rejects is treated as zero, so no expense card is
        ' needed.
        mm = rakamkontrol(txtmasraf.Text)
        If mm = 0 Then txtmasraf.Text = "0"
        If CDbl(txtmasraf.Text) * 1 > 0 Then
            If cmbmasraf.SelectedIndex = 0 Then
                MsgBox("Masraf Kartı Seçiniz..!", MsgBoxStyle.Exclamation)
                Try
                    cmbmasraf.Focus()
                Catch ex As Exception
                End Try
                Exit Sub
            End If
            ' The expense card's code is looked up by its name, and "0" means not found.
            masrafkodu = get_GGKkod_addan(cmbmasraf.Text)
            If masrafkodu = "0" Then
                MsgBox("Masraf Kartı Bilgisi Okunamadı !", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If
        ' The subtotal comes from lblaratoplam as filled by listehesapla; a value rakamkontrol
        ' rejects stops the save.
        mm = rakamkontrol(lblaratoplam.Text)
        If mm = 0 Then
            MsgBox("Geçersiz Alt Toplam !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Both save controls are off before any write, so a second click cannot post the slip
        ' twice. They come back only if the master save fails; success leaves them off through
        ' xacilisset.
        btnkaydet.Enabled = False
        cmm_kaydet.Enabled = False

        ' Takes the first ten characters of the date text plus the first five of the time of day;
        ' a time of 09:05:30 gives "09:05". The discount posting later parses this back with
        ' CDate.
        islemtarih = dttarih.Value.Date.ToString.Substring(0, 10) & " " & dtsaat.Value.TimeOfDay.ToString.Substring(0, 5)
        ' lblfisid is replaced with a new "F"-prefixed id on every save, and every row written
        ' below is keyed to it.
        lblfisid.Text = "F" & sidolustur()
        ssid2 = "K" & sidolustur()
        save_chfismaster(lblfisid.Text, cmbfistur.Text, cmbch.Text, lblchkod.Text, lblchbakiye.Text, cmbkarsitur.Text, cmbkarsikart.Text, lblkarsikartkod.Text, txtiskonto.Text, cmbfiyatsec.Text, islemtarih, CStr(dtvade.Value.ToShortDateString), cmbdepo.Text, txtbelgeno.Text, cmbplaka.Text, txtaciklama.Text, txtmasraf.Text, cmbmasraf.Text, lblaratoplam.Text, lbliskonto.Text, CStr(0))
        ' int_chfismst is read right after save_chfismaster, and 0 counts as a failed master
        ' write. Saving is then re-enabled and nothing else is posted.
        If int_chfismst = 0 Then
            MsgBox("Kayıt Başarısız !" & vbCrLf & "Daha Fazla bilgi İçin Log Dosyasını İnceleyiniz.", MsgBoxStyle.Exclamation, "Hata !")
            btnkaydet.Enabled = True
            cmm_kaydet.Enabled = True
            Exit Sub
        End If
        ' Posts to masrafkodu, which was resolved above only under this same positive-amount
        ' condition.
        If CDbl(txtmasraf.Text) * 1 > 0 Then
            xgelgithrk(masrafkodu, islemtarih, txtbelgeno.Text, cmbfistur.Text & " Masraf:" & txtaciklama.Text, txtmasraf.Text, "0", cmbfistur.Text, "0", "CHK", lblfisid.Text, sidolustur, lblchkod.Text & "-" & cmbfiyatsec.Text, 0, CDbl(MDI1.lb_sube.Text) * 1, MDI1.lblstrCN.Text, True)
        End If
        ' Detail rows store columns 1 to 5 and a flag of 1 for EMT or 0 for AKR. Columns 6 to 9
        ' are not passed, which is why fisdetayyukle reloads them as "0".
        For v = 0 To lv1.Items.Count - 1
            save_chfisdetay(lblfisid.Text, lv1.Items(v).SubItems(1).Text, lv1.Items(v).SubItems(2).Text, lv1.Items(v).SubItems(3).Text, lv1.Items(v).SubItems(4).Text, lv1.Items(v).SubItems(5).Text, If(lv1.Items(v).Text = "EMT", 1, 0))
        Next
        dst2kod = "-"
        dst2bf = "0"
        dst2mik = "0"
        dst3kod = "-"
        dst3bf = "0"
        dst3mik = "0"
        ' Row 0 always exists, because an empty list was refused above.
        dst1kod = lv1.Items(0).SubItems(1).Text
        dst1mik = lv1.Items(0).SubItems(3).Text
        dst1bf = lv1.Items(0).SubItems(4).Text
        ' With fewer than two or three rows, Items(1) or Items(2) throws and the catch restores
        ' the "-" and "0" defaults.
        Try
            dst2kod = lv1.Items(1).SubItems(1).Text
            dst2mik = lv1.Items(1).SubItems(3).Text
            dst2bf = lv1.Items(1).SubItems(4).Text
        Catch ex As Exception
            dst2kod = "-"
            dst2bf = "0"
            dst2mik = "0"
        End Try
        Try
            dst3kod = lv1.Items(2).SubItems(1).Text
            dst3mik = lv1.Items(2).SubItems(3).Text
            dst3bf = lv1.Items(2).SubItems(4).Text
        Catch ex As Exception
            dst3kod = "-"
            dst3bf = "0"
            dst3mik = "0"
        End Try
        Application.DoEvents()
        ' "Borç Fişi" passes aratoplam as the first amount argument with quantities as entered.
        ' "Alacak Fişi" below moves it to the second argument and negates every quantity, so 5
        ' becomes -5.
        If cmbfistur.SelectedIndex = 0 Then
            xcarihrk(lblchkod.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, lblaratoplam.Text, "0", cmbfistur.Text, cmbplaka.Text, cmbkarsitur.Text, ssid2, lblfisid.Text, "0", "0", CStr(dtvade.Value.ToShortDateString), "0", lbliskonto.Text, cmbfiyatsec.Text, "0", "0", "0", 1, 1, CDbl(lblchgrpint1.Text) * 1, 0, dst1kod, dst1mik, dst1bf, dst2kod, dst2mik, dst2bf, dst3kod, dst3mik, dst3bf, cmbkarsikart.Text)
            For v = 0 To lv1.Items.Count - 1
                With lv1.Items(v)
                    xcari_hdetay(lblfisid.Text, .SubItems(1).Text, .SubItems(2).Text, .SubItems(3).Text, .SubItems(4).Text, .SubItems(5).Text, .SubItems(6).Text, .SubItems(7).Text, .SubItems(8).Text, lblchkod.Text, .Text, .SubItems(4).Text, "0")
                End With
            Next
        ElseIf cmbfistur.SelectedIndex = 1 Then
            ' Same call with the amount arguments swapped and the three dst quantities negated.
            xcarihrk(lblchkod.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, "0", lblaratoplam.Text, cmbfistur.Text, cmbplaka.Text, cmbkarsitur.Text, ssid2, lblfisid.Text, "0", "0", CStr(dtvade.Value.ToShortDateString), "0", lbliskonto.Text, cmbfiyatsec.Text, "0", "0", "0", 1, 1, CDbl(lblchgrpint1.Text) * 1, 0, dst1kod, CDbl(dst1mik) * -1, dst1bf, dst2kod, CDbl(dst2mik) * -1, dst2bf, dst3kod, CDbl(dst3mik) * -1, dst3bf, cmbkarsikart.Text)
            For v = 0 To lv1.Items.Count - 1
                With lv1.Items(v)
                    xcari_hdetay(lblfisid.Text, .SubItems(1).Text, .SubItems(2).Text, CDbl(.SubItems(3).Text) * -1, .SubItems(4).Text, .SubItems(5).Text, .SubItems(6).Text, .SubItems(7).Text, .SubItems(8).Text, lblchkod.Text, .Text, .SubItems(4).Text, "0")
                End With
            Next
        End If
        ' A positive discount is posted as its own account movement one minute after islemtarih.
        ' It uses document suffix "-1", puts the amount in the second argument and negates the
        ' quantity. A matching xgelgithrk movement on the card in MDI1.Labelfisk follows with
        ' suffix "-2".
        If CDbl(lbliskonto.Text) * 1 > 0 Then
            xcarihrk(lblchkod.Text, CStr(CDate(islemtarih).AddMinutes(1)), txtbelgeno.Text & "-1", txtbelgeno.Text & " Nolu Borç Fişi İskontosu %" & txtiskonto.Text, "0", lbliskonto.Text, "İskonto", cmbplaka.Text, "CHF", lblfisid.Text, sidolustur(), "0", "0", CStr(dtvade.Value.ToShortDateString), "0", "0", cmbfiyatsec.Text, "0", "0", "0", 1, 1, CDbl(lblchgrpint1.Text) * 1, 0, "Nakit", CDbl(lbliskonto.Text) * -1, "1", "-", "0", "0", "-", "0", "0", cmbkarsikart.Text)
            xgelgithrk(MDI1.Labelfisk.Text, islemtarih, txtbelgeno.Text & "-2", txtbelgeno.Text & " Nolu Borç Fişi İskontosu %" & txtiskonto.Text, lbliskonto.Text, "0", "Borç Fişi İsk.", "0", "CHK", lblfisid.Text, sidolustur, lblchkod.Text, 0, CDbl(MDI1.lb_sube.Text) * 1, MDI1.lblstrCN.Text, True)
        End If
        ' The counter side depends on the cmbkarsitur index: stock movements, a card chosen from
        ' the cmb_ggyukle_gelirgider list, or another account.
        If cmbkarsitur.SelectedIndex = 0 Then
            'stok hareketleri
            stoklariisle(lblfisid.Text, islemtarih)
        ElseIf cmbkarsitur.SelectedIndex = 1 Then
            'gelir-gider
            If cmbfistur.SelectedIndex = 0 Then
                ' The card receives the net amount, subtotal minus discount (1000 - 50 = 950), on
                ' the argument opposite to the main account: second for "Borç Fişi", first
                ' otherwise.
                xgelgithrk(lblkarsikartkod.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text & "(" & cmbch.Text & ")", "0", CDbl(lblaratoplam.Text) * 1 - CDbl(lbliskonto.Text) * 1, cmbfistur.Text & "-K", "0", "CHK", lblfisid.Text, sidolustur(), lblchkod.Text & "-" & cmbfiyatsec.Text, 0, CDbl(MDI1.lb_sube.Text) * 1, MDI1.lblstrCN.Text, True)
            Else
                xgelgithrk(lblkarsikartkod.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text & "(" & cmbch.Text & ")", CDbl(lblaratoplam.Text) * 1 - CDbl(lbliskonto.Text) * 1, "0", cmbfistur.Text & "-K", "0", "CHK", lblfisid.Text, sidolustur(), lblchkod.Text & "-" & cmbfiyatsec.Text, 0, CDbl(MDI1.lb_sube.Text) * 1, MDI1.lblstrCN.Text, True)
            End If
        ElseIf cmbkarsitur.SelectedIndex = 2 Then
            ' The counter account gets its own slip id, the opposite slip type, "Plakasız" as
            ' plate and the net amount, so the two accounts mirror each other.
            yenikarbelgeid = sidolustur()
            If cmbfistur.SelectedIndex = 0 Then
                karsiislemturu = "Alacak Fişi"
                ' Mirrors the main "Alacak Fişi" posting: net amount in the second argument and
                ' quantities negated. Its detail rows also negate the line amount in column 5.
                xcarihrk(lblkarsikartkod.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text & "(" & cmbch.Text & ")", "0", CDbl(lblaratoplam.Text) * 1 - CDbl(lbliskonto.Text) * 1, karsiislemturu, "Plakasız", "CHK", lblfisid.Text, yenikarbelgeid, "0", "0", CStr(dtvade.Value.ToShortDateString), "0", CDbl(lbliskonto.Text) * 1, lblchkod.Text & "-" & cmbfiyatsec.Text, "0", "0", "0", 0, 0, 0, 0, dst1kod, CDbl(dst1mik) * -1, dst1bf, dst2kod, CDbl(dst2mik) * -1, dst2bf, dst3kod, CDbl(dst3mik) * -1, dst3bf, cmbch.Text)
                For v = 0 To lv1.Items.Count - 1
                    With lv1.Items(v)
                        xcari_hdetay(yenikarbelgeid, .SubItems(1).Text, .SubItems(2).Text, CDbl(.SubItems(3).Text) * -1, .SubItems(4).Text, CDbl(.SubItems(5).Text) * -1, .SubItems(6).Text, .SubItems(7).Text, .SubItems(8).Text, lblkarsikartkod.Text, .Text, .SubItems(4).Text, "0")
                    End With
                Next
            Else
                karsiislemturu = "Borç Fişi"
                ' Mirrors the main "Borç Fişi" posting, with the net amount in the first argument
                ' and quantities unchanged.
                xcarihrk(lblkarsikartkod.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text & "(" & cmbch.Text & ")", CDbl(lblaratoplam.Text) * 1 - CDbl(lbliskonto.Text) * 1, "0", karsiislemturu, "Plakasız", "CHK", lblfisid.Text, yenikarbelgeid, "0", "0", CStr(dtvade.Value.ToShortDateString), "0", CDbl(lbliskonto.Text) * 1, lblchkod.Text & "-" & cmbfiyatsec.Text, "0", "0", "0", 0, 0, 0, 0, dst1kod, CDbl(dst1mik) * 1, dst1bf, dst2kod, CDbl(dst2mik) * 1, dst2bf, dst3kod, CDbl(dst3mik) * 1, dst3bf, cmbch.Text)
                For v = 0 To lv1.Items.Count - 1
                    With lv1.Items(v)
                        xcari_hdetay(yenikarbelgeid, .SubItems(1).Text, .SubItems(2).Text, .SubItems(3).Text, .SubItems(4).Text, .SubItems(5).Text, .SubItems(6).Text, .SubItems(7).Text, .SubItems(8).Text, lblkarsikartkod.Text, .Text, .SubItems(4).Text, "0")
                    End With
                Next
            End If
        End If
        ' Success returns to the idle state; lv1 and the header keep their values until temizle
        ' runs.
        tl_mesaj.Text = "Kayıt Başarılı !"
        MsgBox("Kayıt Başarılı !")
        xacilisset()
    End Sub
    ''' <summary>
    ''' Posts one stock movement per list row, but only when cmbfistur is at index 0. xemthrk also
    ''' receives the depot from cmbdepo; column 9 is converted to a number by multiplying by 1.
    ''' </summary>
    Public Sub stoklariisle(ByVal fisid_ As String, ByVal islemtarih_ As String)
        If cmbfistur.SelectedIndex = 0 Then
            For v = 0 To lv1.Items.Count - 1
                With lv1.Items(v)
                    ' Only the first character is tested: "A" goes to xakarhrk, "E" to xemthrk,
                    ' and any other row gets no stock movement.
                    If .Text.Substring(0, 1) = "A" Then
                        '02." akr hrk
                        xakarhrk(.SubItems(1).Text, islemtarih_, txtbelgeno.Text, txtaciklama.Text, "0", .SubItems(3).Text, cmbfistur.Text, .SubItems(4).Text, "0", "0", .SubItems(6).Text, .SubItems(7).Text, .SubItems(8).Text, "CHK", fisid_, sidolustur(), "0", .SubItems(9).Text * 1, True, conS)
                    ElseIf .Text.Substring(0, 1) = "E" Then
                        '02" emt hrk
                        xemthrk(.SubItems(1).Text, islemtarih_, txtbelgeno.Text, txtaciklama.Text, "0", .SubItems(3).Text, cmbfistur.Text, .SubItems(4).Text, "0", "0", .SubItems(6).Text, .SubItems(7).Text, .SubItems(8).Text, "CHK", fisid_, sidolustur(), "0", "0", .SubItems(9).Text * 1, CDbl(cmbdepo.Text) * 1, True)
                    End If
                End With
            Next
        End If
    End Sub
    ''' <summary>
    ''' Bound to SelectionChangeCommitted despite its name, so it runs only when the user picks a
    ''' slip type. Index 0 chooses price list 0; anything else chooses price list 2.
    ''' </summary>
    Private Sub cmbfistur_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbfistur.SelectionChangeCommitted
        If cmbfistur.SelectedIndex = 0 Then
            cmbfiyatsec.SelectedIndex = 0
        Else
            cmbfiyatsec.SelectedIndex = 2
        End If
    End Sub
    ''' <summary>
    ''' Resolving the name here is what fills lblchkod before kayitislemler checks it. Plates are
    ''' reloaded only when a real code was found.
    ''' </summary>
    Private Sub cmbch_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbch.LostFocus
        tl_mesaj.Text = "Fiş Girişi Devam Ediyor.."
        If cmbch.Text <> "" Then
            'carihesap double check
            bilgial_chk()
            If lblchkod.Text <> "0" Then
                If lblchkod.Text <> "" Then
                    cmbplaka.Items.Clear()
                    cmb_yuklechplaka(cmbplaka, lblchkod.Text)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Looks the account up by exact name in tbl_chmst and copies its code, balance, group,
    ''' discount value and due-date settings into the labels vadehesapla and kayitislemler read. No
    ''' match, or a non-numeric field, throws. The catch then sets code "0" and due-date type 1 with
    ''' 30 days, so vadehesapla still has usable values.
    ''' </summary>
    Public Sub bilgial_chk()
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_chmst where ch_ad = @ch_ad", conS)
            cmd2S.Parameters.AddWithValue("@ch_ad", cmbch.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            lblchkod.Text = dread2S.Item("ch_kod").ToString
            lblchbakiye.Text = paraformat(dread2S.Item("bakiyech").ToString, "2", True)
            lblchgrpint1.Text = CDbl(dread2S.Item("grpint").ToString) * 1
            txtiskonto.Text = CDbl(dread2S.Item("vfisiskyuz").ToString) * 1
            lblchvade.Text = CDbl(dread2S.Item("vfisvade").ToString) * 1
            lblvadeturu.Text = dread2S.Item("vadetur").ToString
            lblvadegunu.Text = dread2S.Item("vadegun").ToString
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblchkod.Text = "0"
            lblchbakiye.Text = "0"
            lblchgrpint1.Text = "0"
            lblchvade.Text = "30"
            txtiskonto.Text = "0"
            lblvadeturu.Text = "1"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Refills cmbkarsikart to match the counter type. For index 0 it holds one fixed entry, whose
    ''' code karsikartbilgial sets to "STK".
    ''' </summary>
    Private Sub cmbkarsitur_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbkarsitur.LostFocus
        If cmbkarsitur.SelectedIndex = 0 Then
            cmbkarsikart.Items.Clear()
            cmbkarsikart.Items.Add("Stok Kartları")
            cmbkarsikart.SelectedIndex = 0
        ElseIf cmbkarsitur.SelectedIndex = 1 Then
            cmbkarsikart.Items.Clear()
            cmb_ggyukle_gelirgider(cmbkarsikart)
        ElseIf cmbkarsitur.SelectedIndex = 2 Then
            cmbkarsikart.Items.Clear()
            cmb_yuklechkmst(cmbkarsikart)
        End If
    End Sub
    Private Sub dttarih_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dttarih.LostFocus
        vadehesapla()
    End Sub
    ''' <summary>
    ''' Sets dtvade from dttarih and the settings bilgial_chk loaded. Type 1 adds lblchvade days,
    ''' type 2 uses the payment day lblvadegunu in the next month, and type 3 uses the last day of
    ''' the document's month. Any other type leaves dtvade unchanged.
    ''' </summary>
    Public Sub vadehesapla()
        If CDbl(lblvadeturu.Text) * 1 = 1 Then
            Try
                ' A non-numeric lblchvade, or a result outside the picker's range, is swallowed,
                ' and dtvade keeps its value.
                dtvade.Value = dttarih.Value.AddDays(CDbl(lblchvade.Text) * 1)
            Catch ex As Exception
            End Try
        ElseIf CDbl(lblvadeturu.Text) * 1 = 2 Then
            aravadegun = Math.Min(CDbl(lblvadegunu.Text) * 1, Date.DaysInMonth(dttarih.Value.AddMonths(1).Year, dttarih.Value.AddMonths(1).Month))
            ' Single digits are padded, so day 5 becomes "05", giving the built text a two-digit
            ' day and month.
            If Len(aravadegun) < 2 Then aravadegun = "0" & aravadegun
            biraysonrasi = dttarih.Value.AddMonths(1)
            aravadeay = biraysonrasi.Month.ToString
            If Len(aravadeay) < 2 Then aravadeay = "0" & aravadeay
            ' The due date is built as day.month.year text and parsed by CDate in the current
            ' culture. A payment day the month lacks was already limited to its last day.
            sonvade = aravadegun & "." & aravadeay & "." & biraysonrasi.Year.ToString
            Try
                dtvade.Value = CDate(sonvade)
            Catch ex As Exception
            End Try
        ElseIf CDbl(lblvadeturu.Text) * 1 = 3 Then
            ' Day 0 of the following month is the last day of this one. For month 12, month 13
            ' rolls into the next year, and the result is still the last day of month 12.
            Dim sonaybitis As Date = DateSerial(dttarih.Value.Year, dttarih.Value.Month + 1, 0)
            Try
                dtvade.Value = sonaybitis
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub txtmiktar_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtmiktar.LostFocus
        satirhesapla1()
    End Sub
    ''' <summary>
    ''' lblsttip records which list cmbstok holds ("0" AKR, "1" EMT), so the list is reloaded only
    ''' when the type changes.
    ''' </summary>
    Private Sub cmbsttur_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbsttur.LostFocus
        If cmbsttur.SelectedIndex = 0 Then
            If lblsttip.Text <> "0" Then
                cmbstok.Items.Clear()
                cmb_stokakryukle(cmbstok)
                lblsttip.Text = "0"
            End If
        ElseIf cmbsttur.SelectedIndex = 1 Then
            If lblsttip.Text <> "1" Then
                cmbstok.Items.Clear()
                cmb_yukleemtstok(cmbstok)
                lblsttip.Text = "1"
            End If
        End If
    End Sub
    Private Sub cmbstok_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbstok.LostFocus
        If cmbstok.Text <> "" Then
            stokbilgial()
        End If
    End Sub
    ''' <summary>
    ''' Picks the lookup from cmbsttur; with neither index selected, the line fields are left as
    ''' they are.
    ''' </summary>
    Public Sub stokbilgial()
        If cmbsttur.SelectedIndex = 0 Then
            akr_bilgial()
        ElseIf cmbsttur.SelectedIndex = 1 Then
            emt_bilgial()
        End If
    End Sub
    ''' <summary>
    ''' Finds the stock by exact name and fills its code, the unit price from the column cmbfiyatsec
    ''' selects, and grpint, alisfiyat and satisfiyat1 for listeyeal's columns 9, 6 and 7. A missing
    ''' stock leaves code "0", which btnekle refuses. emt_bilgial differs only in its table and flag
    ''' column name.
    ''' </summary>
    Public Sub akr_bilgial()
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_akrstk where stk_ad = @stk_ad", conS)
            cmd2S.Parameters.AddWithValue("@stk_ad", cmbstok.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            txtstokkod.Text = dread2S.Item("stk_kod").ToString
            If cmbfiyatsec.SelectedIndex = 0 Then
                txtbfiyat.Text = paraformat(dread2S.Item("satisfiyat1").ToString, "2", True)
            ElseIf cmbfiyatsec.SelectedIndex = 1 Then
                txtbfiyat.Text = paraformat(dread2S.Item("satisfiyat2").ToString, "2", True)
            ElseIf cmbfiyatsec.SelectedIndex = 2 Then
                txtbfiyat.Text = paraformat(dread2S.Item("alisfiyat").ToString, "2", True)
            End If
            ' The price box is editable only when the flag reads "True"; otherwise the list price
            ' is used as is.
            If dread2S.Item("brmfdg").ToString = "True" Then
                txtbfiyat.Enabled = True
            Else
                txtbfiyat.Enabled = False
            End If
            lblstgrpint.Text = dread2S.Item("grpint").ToString
            lblstguncelal.Text = dread2S.Item("alisfiyat").ToString
            lblstguncelsat.Text = dread2S.Item("satisfiyat1").ToString
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            txtstokkod.Text = "0"
            txtbfiyat.Text = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    Public Sub emt_bilgial()
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_emtstk where stk_ad = @stk_ad", conS)
            cmd2S.Parameters.AddWithValue("@stk_ad", cmbstok.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            txtstokkod.Text = dread2S.Item("stk_kod").ToString
            If cmbfiyatsec.SelectedIndex = 0 Then
                txtbfiyat.Text = paraformat(dread2S.Item("satisfiyat1").ToString, "2", True)
            ElseIf cmbfiyatsec.SelectedIndex = 1 Then
                txtbfiyat.Text = paraformat(dread2S.Item("satisfiyat2").ToString, "2", True)
            ElseIf cmbfiyatsec.SelectedIndex = 2 Then
                txtbfiyat.Text = paraformat(dread2S.Item("alisfiyat").ToString, "2", True)
            End If
            If dread2S.Item("brmfdeg").ToString = "True" Then
                txtbfiyat.Enabled = True
            Else
                txtbfiyat.Enabled = False
            End If
            lblstgrpint.Text = dread2S.Item("grpint").ToString
            lblstguncelal.Text = dread2S.Item("alisfiyat").ToString
            lblstguncelsat.Text = dread2S.Item("satisfiyat1").ToString
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            txtstokkod.Text = "0"
            txtbfiyat.Text = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    Private Sub txtbfiyat_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbfiyat.LostFocus
        satirhesapla1()
    End Sub
    Private Sub txttutar_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txttutar.LostFocus
        satirhesapla2()
    End Sub
    ''' <summary>
    ''' Runs when quantity or price loses focus and computes amount = quantity × price, so 3 × 4
    ''' gives 12 before paraformat. Any input rakamkontrol rejects is reset to "0" first.
    ''' </summary>
    Public Sub satirhesapla1()
        'tutar hesaplar sadece
        mm = rakamkontrol(txtmiktar.Text)
        If mm = 0 Then txtmiktar.Text = "0"
        mm = rakamkontrol(txtbfiyat.Text)
        If mm = 0 Then txtbfiyat.Text = "0"
        txttutar.Text = CDbl(txtmiktar.Text) * CDbl(txtbfiyat.Text)
        txttutar.Text = paraformat(txttutar.Text, "2", True)
    End Sub
    ''' <summary>
    ''' Runs when the amount loses focus and works back from it. With no quantity it derives
    ''' quantity = amount ÷ price (100 ÷ 25 = 4); otherwise it keeps the quantity and derives price
    ''' = amount ÷ quantity (100 ÷ 4 = 25). A zero amount or zero price leaves the quantity at 0,
    ''' and the else branch runs only with a non-zero divisor.
    ''' </summary>
    Public Sub satirhesapla2()
        'miktar hesaplar 
        mm = rakamkontrol(txttutar.Text)
        If mm = 0 Then txttutar.Text = "0"
        mm = rakamkontrol(txtmiktar.Text)
        If mm = 0 Then txtmiktar.Text = "0"
        ' A negative quantity counts as missing, so it is never used to derive the price.
        If CDbl(txtmiktar.Text) * 1 < 0 Then txtmiktar.Text = "0"
        mm = rakamkontrol(txtbfiyat.Text)
        If mm = 0 Then txtbfiyat.Text = "0"
        If CDbl(txtmiktar.Text) * 1 = 0 Then
            If CDbl(txttutar.Text) * 1 = 0 Then Exit Sub
            If CDbl(txtbfiyat.Text) * 1 = 0 Then Exit Sub
            txtmiktar.Text = CDbl(txttutar.Text) * 1 / CDbl(txtbfiyat.Text) * 1
            txtmiktar.Text = paraformat(txtmiktar.Text, "3")
        Else
            txtbfiyat.Text = CDbl(txttutar.Text) * 1 / CDbl(txtmiktar.Text) * 1
            txtbfiyat.Text = paraformat(txtbfiyat.Text, "3")
        End If
    End Sub
    ''' <summary>
    ''' Checks the stock and quantity before listeyeal. txtiskonto is normalized here because
    ''' listeyeal parses it with CDbl.
    ''' </summary>
    Private Sub btnekle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnekle.Click
        If txtstokkod.Text = "" Or txtstokkod.Text = "0" Or txtstokkod.Text = "-" Or cmbstok.Text = "" Then
            MsgBox("Stok Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        mm = rakamkontrol(txtmiktar.Text)
        If mm = 0 Then txtmiktar.Text = "0"
        mm = rakamkontrol(txtbfiyat.Text)
        If mm = 0 Then txtbfiyat.Text = "0"
        mm = rakamkontrol(txttutar.Text)
        If mm = 0 Then txttutar.Text = "0"

        ' A zero quantity is refused; a zero price or zero amount still passes.
        If CDbl(txtmiktar.Text) * 1 = 0 Then
            MsgBox("Geçersiz Miktar Girişi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        mm = rakamkontrol(txtiskonto.Text)
        If mm = 0 Then txtiskonto.Text = "0"
        listeyeal()
    End Sub
    ''' <summary>
    ''' Appends one row in the column order every other method indexes. Text holds the stock type;
    ''' then come 1 code, 2 name, 3 quantity, 4 unit price, 5 amount, 6 alisfiyat, 7 satisfiyat1, 8
    ''' line discount, 9 grpint.
    ''' </summary>
    Public Sub listeyeal()
        lv1.Items.Add(cmbsttur.Text, 0)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtstokkod.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(cmbstok.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtmiktar.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtbfiyat.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txttutar.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblstguncelal.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblstguncelsat.Text)
        If CDbl(txtiskonto.Text) * 1 > 0 Then
            ' The line discount is amount ÷ 100 × txtiskonto, so 200 with 5 gives 10.
            satirisktutar = CDbl(txttutar.Text) * 1 / 100 * CDbl(txtiskonto.Text)
        Else
            satirisktutar = "0"
        End If
        satirisktutar = paraformat(satirisktutar, "3")
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(satirisktutar)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblstgrpint.Text)
        ' satirtemizle leaves cmbsttur and cmbstok as they are, so the next line starts from the
        ' same stock type and list.
        satirtemizle()
        listehesapla()
        Try
            cmbstok.Focus()
        Catch ex As Exception
        End Try
    End Sub
    Public Sub satirtemizle()
        txtstokkod.Text = ""
        txtmiktar.Text = ""
        txtbfiyat.Text = ""
        txttutar.Text = ""
        lblstgrpint.Text = ""
        lblstguncelal.Text = ""
        lblstguncelsat.Text = ""
    End Sub
    ''' <summary>
    ''' Sums column 5 into lblaratoplam and column 8 into lbliskonto; rows of 200 and 300 with
    ''' discounts 10 and 0 give 500 and 10. kayitislemler posts these labels, and the counter side
    ''' receives their difference.
    ''' </summary>
    Public Sub listehesapla()
        aratop = "0"
        isktop = "0"
        If lv1.Items.Count = 0 Then
            lblaratoplam.Text = "0"
            lbliskonto.Text = "0"
        Else
            For v = 0 To lv1.Items.Count - 1
                aratop = aratop * 1 + CDbl(lv1.Items(v).SubItems(5).Text) * 1
                isktop = isktop * 1 + CDbl(lv1.Items(v).SubItems(8).Text) * 1
            Next
            lblaratoplam.Text = paraformat(CStr(aratop), "2", True)
            lbliskonto.Text = paraformat(CStr(isktop), "2", True)
        End If
    End Sub
    Private Sub cmsecsatsil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsecsatsil.Click
        If lv1.Items.Count = 0 Then Exit Sub
        listedenkaldir()
    End Sub
    ''' <summary>
    ''' satirsecilimi sets mm to 1 only when a row is selected. Only the first selected row is
    ''' removed, and then the totals are recomputed.
    ''' </summary>
    Public Sub listedenkaldir()
        mm = 0
        satirsecilimi()
        If mm = 0 Then Exit Sub
        lv1.Items.Remove(lv1.SelectedItems(0))
        listehesapla()
    End Sub
    ''' <summary>
    ''' Reading SelectedItems(0) throws when nothing is selected, which is how an empty selection is
    ''' detected.
    ''' </summary>
    Public Sub satirsecilimi()
        Try
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub
    ''' <summary>
    ''' Plates are upper-cased before kayitislemler looks them up and may store them.
    ''' </summary>
    Private Sub cmbplaka_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbplaka.LostFocus
        If cmbplaka.Text <> "" Then
            cmbplaka.Text = UCase(cmbplaka.Text)
        End If
    End Sub
    Private Sub cmm_kaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_kaydet.Click
        kayitislemler()
    End Sub
    Private Sub cmbkarsikart_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbkarsikart.LostFocus
        tl_mesaj.Text = "Fiş Girişi Devam Ediyor.."
        If cmbkarsikart.Text <> "" Then
            karsikartbilgial()
        End If
    End Sub
    ''' <summary>
    ''' The stock counter type always uses the fixed code "STK"; the other two types look the code
    ''' up by the chosen name.
    ''' </summary>
    Public Sub karsikartbilgial()
        If cmbkarsitur.SelectedIndex = 0 Then
            lblkarsikartkod.Text = "STK"
        ElseIf cmbkarsitur.SelectedIndex = 1 Then
            lblkarsikartkod.Text = get_GGKkod_addan(cmbkarsikart.Text)
        ElseIf cmbkarsitur.SelectedIndex = 2 Then
            lblkarsikartkod.Text = get_chkod_addan(cmbkarsikart.Text)
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then calls each delete helper with lblfisid and, where it takes one,
    ''' lblchkod. Next detaytara updates the stock cards of the loaded lines, any open frm_chhardok
    ''' or frm_chliste is refreshed, and the form closes.
    ''' </summary>
    Private Sub cmmsill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmsill.Click
        If lblfisid.Text = "" Or lblfisid.Text = "0" Then Exit Sub
        ans = MsgBox("Fiş Silinsin mi ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
        If ans = vbNo Then Exit Sub
        delete_ggislemkarsikod(lblfisid.Text, "*")
        delete_chhdt_blgID(lblfisid.Text, lblchkod.Text)
        delete_chhrk_karsikod(lblfisid.Text, lblchkod.Text)
        delete_chhrk_blgID(lblfisid.Text, lblchkod.Text)
        delete_akrhrk_karsikod(lblfisid.Text, False)
        delete_emthrk_karsikod(lblfisid.Text)
        ' detaytara reads lv1 and cmbdepo, so the rows fisdetayyukle loaded must still be on
        ' screen at this point.
        If lv1.Items.Count > 0 Then
            detaytara()
        End If
        MsgBox("Silme Başarılı !", MsgBoxStyle.Information)
        If frm_chhardok.Visible = True Then
            frm_chhardok.listeyukle()
        End If
        If frm_chliste.Visible = True Then
            frm_chliste.listeyukle()
        End If
        Me.Close()
    End Sub
    ''' <summary>
    ''' Calls push_akrkart or push_emtkart with each row's code from column 1 and "*". EMT rows also
    ''' pass the single depot from the slip's header in cmbdepo.
    ''' </summary>
    Public Sub detaytara()
        For v = 0 To lv1.Items.Count - 1
            If lv1.Items(v).Text = "AKR" Then
                'hareket az
                push_akrkart(lv1.Items(v).SubItems(1).Text, "*")
            ElseIf lv1.Items(v).Text = "EMT" Then
                'hareket az
                push_emtkart(lv1.Items(v).SubItems(1).Text, "*", CDbl(cmbdepo.Text) * 1)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same as F7 in cmbch.
    ''' </summary>
    Private Sub btnxc1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnxc1.Click
        frm_aracari.Show()
        frm_aracari.belirle("CHFISB1")
    End Sub

    ''' <summary>
    ''' Like F7 in cmbkarsikart, only for the counter type "Müşteri-Satıcı".
    ''' </summary>
    Private Sub btnxc2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnxc2.Click
        If cmbkarsitur.Text = "Müşteri-Satıcı" Then
            frm_aracari.Show()
            frm_aracari.belirle("CHFISB2")
        End If
    End Sub

    Private Sub cmbkarsikart_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbkarsikart.SelectedIndexChanged

    End Sub


    Private Sub cmbstok_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbstok.SelectedIndexChanged

    End Sub

    Private Sub txtmiktar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtmiktar.TextChanged

    End Sub

    Private Sub txtbfiyat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbfiyat.TextChanged

    End Sub

    Private Sub txttutar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttutar.TextChanged

    End Sub

    Private Sub cmbfistur_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbfistur.SelectedIndexChanged

    End Sub
End Class
