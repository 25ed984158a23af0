' Builds and edits a campaign: a master record plus a list of per-stock rates, held in lv1 until
' saved. lbldurum carries the mode: "-" after set_acilis, "y" after set_yeni, and "d" after
' belirleDUZELT, which loads the master from tbl_prmmst and the detail rows from tbl_prmdet.
' btnekle checks one stock line and appends it through listeyeekle. Save runs kayitislemler, which
' checks the master fields, writes the master with save_kampanyaMST, reads int_kamMST to see
' whether the write worked, and then writes the rows with kampdetaykaydet. The readers share
' module-level commands, readers and conS, and mm, kk and ans pass results between helpers.
Imports System.Data.SqlTypes
Imports System.Data.SqlClient
Public Class frm_kampanyeni
    ''' <summary>
    ''' Row index used by kamdetayyukle. lv1 is cleared and the counter reset first, so it always
    ''' equals the index of the item just added (the first row read is 0, the second is 1). It is
    ''' cast with CInt wherever it is used.
    ''' </summary>
    Private ingCount As Decimal
    Private Sub frm_kampanyeni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Height = 488
        Width = 612
        ' Item order matters here: the save passes only the first letter of the chosen text, so
        ' index 0 gives "H" and index 1 gives "E", and kambilgiyukle maps "H" back to index 0.
        cmbbelyazdir.Items.Clear()
        cmbbelyazdir.Items.Add("Hayır")
        cmbbelyazdir.Items.Add("Evet")
        cmbbelyazdir.SelectedIndex = 0

        cmbtip.Items.Clear()
        cmbtip.Items.Add("TTR -Tutar Üzerinden")
        cmbtip.Items.Add("MKT -Miktar Üzerinden")
        cmbtip.SelectedIndex = 0

        cmbozel.Items.Clear()
        cmbozel.Items.Add("NRM")
        cmbozel.Items.Add("OZL")
        cmbozel.SelectedIndex = 0

        ' The form opens in the idle state, with both groups disabled and only New enabled, before
        ' the expense and stock combos are filled.
        set_acilis()
        cmb_ggyukle_gider(cmbgider)
        cmb_stokakryukle(cmbstok)
    End Sub

    ''' <summary>
    ''' Fills lv1 with the stored detail rows of one campaign, sorted by stk_ad. The columns are
    ''' laid out the same way listeyeekle lays them out, so kampdetaykaydet can read both kinds of
    ''' row by the same subitem indexes.
    ''' </summary>
    Sub kamdetayyukle(ByVal kmpno_ As String)

        lv1.Items.Clear()
        ingCount = 0
        Try
            cmd3S = New SqlCommand("Select * From tbl_prmdet where prm_no = @prm_no order by stk_ad", conS)
            ' A Nothing campaign number is sent as an empty string rather than a null parameter.
            cmd3S.Parameters.AddWithValue("@prm_no", If(kmpno_, ""))
            dread3S = cmd3S.ExecuteReader
            Do While dread3S.Read

                lv1.Items.Add(dread3S.Item("stk_ad").ToString, 0)
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(paraformat(dread3S.Item("nakityzd").ToString, "2", False))
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(paraformat(dread3S.Item("krediyzd").ToString, "2", False))
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(paraformat(dread3S.Item("vereyzd").ToString, "2", False))
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(dread3S.Item("ozelurun").ToString)
                lv1.Items.Item(CInt(ingCount)).SubItems.Add(dread3S.Item("stk_kod").ToString)
                ' Every loaded row is flagged "Y", the same flag a newly added row gets, so on
                ' save kampdetaykaydet writes loaded rows back as well.
                lv1.Items.Item(CInt(ingCount)).SubItems.Add("Y")

                ingCount += 1
            Loop
            dread3S.Close()
            cmd3S.Dispose()

            tl_mesaj.Text = lv1.Items.Count & " Tanım "
        Catch ex As Exception
            ' This closes and disposes the module-level reader and command even when the failure
            ' came before they were created for this query.
            dread3S.Close()
            cmd3S.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Copies one master row into the form controls. If no row matches, Read returns False and
    ''' every field read throws. The guarded reads are skipped, though the expense-card read still
    ''' shows its warning. The first unguarded read, txtsub, then jumps to the outer Catch, which
    ''' closes the reader.
    ''' </summary>
    Sub kambilgiyukle(ByVal kmpno_ As String)

        Try
            cmd2S = New SqlCommand("Select * From tbl_prmmst where prm_no= @prm_no", conS)
            cmd2S.Parameters.AddWithValue("@prm_no", If(kmpno_, ""))
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()

            Try
                ' puanlama is put into the text of cmbtip, so the text the user sees is whatever
                ' was stored, because the save sends the full combo text.
                cmbtip.Text = dread2S.Item("puanlama").ToString
            Catch ex As Exception

            End Try

            Try
                cmbgider.Text = dread2S.Item("giderkarti").ToString
            Catch ex As Exception : MsgBox("Gider Kartı Silinmiş veya Hatalı !", MsgBoxStyle.Exclamation)
            End Try

            Try
                ' Bad or empty dates are ignored, and the pickers keep their current values.
                dttarih1.Value = CDate(dread2S.Item("baslamatrh").ToString)
            Catch ex As Exception

            End Try

            Try
                dttarih2.Value = CDate(dread2S.Item("bitistrh").ToString)
            Catch ex As Exception

            End Try

            txtsub.Text = dread2S.Item("kartsub").ToString
            ' Turning the value into a number and back drops trailing zeros, so a stored 250.00
            ' shows as 250.
            txtozel.Text = CDbl(dread2S.Item("ozelurunyzd").ToString) * 1
            txtmax.Text = CDbl(dread2S.Item("maxalisveris").ToString) * 1
            txtmin.Text = CDbl(dread2S.Item("minalisveris").ToString) * 1
            ' The print choice is read from belgeyazdirim, which the save writes as the first
            ' letter of the choice. Only "H" selects "Hayır"; any other value selects "Evet".
            If dread2S.Item("belgeyazdirim").ToString = "H" Then
                cmbbelyazdir.SelectedIndex = 0
            Else
                cmbbelyazdir.SelectedIndex = 1
            End If

            dread2S.Close()
            cmd2S.Dispose()

        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Opens an existing campaign for editing. The master is loaded before the details, and the
    ''' mode is set to "d" only after both loads. kayitislemler uses that mode to take the
    ''' delete-and-reinsert path.
    ''' </summary>
    Sub belirleDUZELT(ByVal kmpno_ As String, ByVal kmpad_ As String)

        txtkamno.Text = kmpno_
        txtad.Text = kmpad_
        GroupSet1.Enabled = True
        GroupSet2.Enabled = True


        btnyeni.Enabled = False
        btnkaydet.Enabled = True
        btnvazgec.Enabled = True
        ' No method here ever enables btnduzelt: it is set to False in set_acilis, set_yeni and
        ' here.
        btnduzelt.Enabled = False

        kambilgiyukle(kmpno_)
        kamdetayyukle(kmpno_)


        lbldurum.Text = "d"
        Try : txtad.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Clears only the text boxes. The combos and date pickers keep whatever values they held
    ''' before.
    ''' </summary>
    Sub texttemizle()
        txtad.Text = ""
        txtkamno.Text = ""

        txtmax.Text = ""
        txtmin.Text = ""
        txtozel.Text = ""
        txtsub.Text = ""

        txtveresi.Text = ""
        txtnakit.Text = ""
        txtkredi.Text = ""
    End Sub
    ''' <summary>
    ''' Clears only the three rate boxes, so the same stock and flag can be used again for the next
    ''' line.
    ''' </summary>
    Sub satirtemizle()

        txtveresi.Text = ""
        txtnakit.Text = ""
        txtkredi.Text = ""
    End Sub

    ''' <summary>
    ''' Starts a new campaign: it empties the detail list, clears the text boxes and proposes a
    ''' number made of "PRP" followed by the result of sidolustur. Mode "y" makes the save do a
    ''' single insert.
    ''' </summary>
    Sub set_yeni()
        GroupSet1.Enabled = True
        GroupSet2.Enabled = True

        btnyeni.Enabled = False
        btnkaydet.Enabled = True
        btnvazgec.Enabled = True
        btnduzelt.Enabled = False

        lv1.Items.Clear()
        texttemizle()
        txtkamno.Text = "PRP" & sidolustur()
        lbldurum.Text = "y"
        Try : txtad.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Idle state: both groups are locked, only New is enabled, and the mode "-" matches neither
    ''' save branch in kayitislemler.
    ''' </summary>
    Sub set_acilis()
        GroupSet1.Enabled = False
        GroupSet2.Enabled = False

        btnyeni.Enabled = True
        btnkaydet.Enabled = False
        btnvazgec.Enabled = False
        btnduzelt.Enabled = False

        lbldurum.Text = "-"
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı", False)
        Me.Close()
    End Sub

    Private Sub btnyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeni.Click
        set_yeni()
    End Sub

    Private Sub txtad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtad.KeyPress
        ' The Enter handlers chain focus in data-entry order: name, type, expense card, both
        ' dates, sub, special rate, min, max, print choice, stock, the three rates, flag, and then
        ' the Add button.
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            cmbtip.Focus()
        End If
    End Sub
    Private Sub cmbtip_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbtip.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            cmbgider.Focus()
        End If
    End Sub
    Private Sub cmbgider_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbgider.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            dttarih1.Focus()
        End If
    End Sub
    Private Sub dttarih1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dttarih1.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            dttarih2.Focus()
        End If
    End Sub
    Private Sub dttarih2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dttarih2.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            txtsub.Focus()
        End If
    End Sub
    Private Sub txtsub_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsub.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            txtozel.Focus()
        End If
        ' The numeric boxes accept only digits, Backspace and the comma, so a dot cannot be typed.
        ' Enter fails these tests too, but it has already been marked as handled above.
        If Char.IsDigit(e.KeyChar) = False Then
            If e.KeyChar <> ChrW(Keys.Back) Then
                If e.KeyChar <> "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub txtozel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtozel.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            txtmin.Focus()
        End If
        If Char.IsDigit(e.KeyChar) = False Then
            If e.KeyChar <> ChrW(Keys.Back) Then
                If e.KeyChar <> "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub txtmin_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtmin.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            txtmax.Focus()
        End If
        If Char.IsDigit(e.KeyChar) = False Then
            If e.KeyChar <> ChrW(Keys.Back) Then
                If e.KeyChar <> "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub txtmax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtmax.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            cmbbelyazdir.Focus()
        End If
        If Char.IsDigit(e.KeyChar) = False Then
            If e.KeyChar <> ChrW(Keys.Back) Then
                If e.KeyChar <> "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub cmbbelyazdir_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbbelyazdir.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            cmbstok.Focus()
        End If
    End Sub

    Private Sub cmbstok_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbstok.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            txtnakit.Focus()
        End If
    End Sub

    Private Sub txtnakit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtnakit.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            txtkredi.Focus()
        End If
        If Char.IsDigit(e.KeyChar) = False Then
            If e.KeyChar <> ChrW(Keys.Back) Then
                If e.KeyChar <> "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub txtkredi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkredi.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            txtveresi.Focus()
        End If
        If Char.IsDigit(e.KeyChar) = False Then
            If e.KeyChar <> ChrW(Keys.Back) Then
                If e.KeyChar <> "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub txtveresi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtveresi.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            cmbozel.Focus()
        End If
        If Char.IsDigit(e.KeyChar) = False Then
            If e.KeyChar <> ChrW(Keys.Back) Then
                If e.KeyChar <> "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub cmbozel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbozel.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            btnekle.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Adds one stock line to lv1. The stock code is looked up from the displayed stock name, and a
    ''' line is refused if the lookup returns "", "-" or "0", or if no stock name is entered.
    ''' </summary>
    Private Sub btnekle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnekle.Click

        lblstkkod.Text = get_AKRstokkod_addan(cmbstok.Text)

        If lblstkkod.Text = "" Or lblstkkod.Text = "-" Or lblstkkod.Text = "0" Or cmbstok.Text = "" Then
            MsgBox("Stok Seçimi !", MsgBoxStyle.Exclamation)
            Return
        End If


        ' A rate that rakamkontrol rejects is replaced with 0 instead of blocking the line. The
        ' line is refused only when all three rates end up as 0, for example 0, 0 and 0. The
        ' values 5, 0 and 0 are accepted.
        mm = rakamkontrol(txtnakit.Text, False)
        If mm = False Then : txtnakit.Text = "0" : End If
        mm = rakamkontrol(txtkredi.Text, False)
        If mm = False Then : txtkredi.Text = "0" : End If
        mm = rakamkontrol(txtveresi.Text, False)
        If mm = False Then : txtveresi.Text = "0" : End If

        If txtnakit.Text * 1 = 0 And txtveresi.Text * 1 = 0 And txtkredi.Text * 1 = 0 Then
            MsgBox("Oranlar Hatalı !", MsgBoxStyle.Exclamation, "Hata")
            Return
        End If


        ' The list is not checked for this stock, so adding the same stock twice gives two rows,
        ' and both are written on save.
        listeyeekle(cmbstok.Text, txtnakit.Text, txtkredi.Text, txtveresi.Text, cmbozel.Text, lblstkkod.Text, "Y")
        satirtemizle()
        cmbstok.Focus()
    End Sub
    ''' <summary>
    ''' Appends a row in the fixed column order name, cash, credit, veresi, flag, stock code and
    ''' new-row marker. The three rates are formatted with paraformat, and save_kampanyaDET later
    ''' receives that displayed text.
    ''' </summary>
    Sub listeyeekle(ByVal ad_ As String, ByVal nakit_ As String, ByVal kkt_ As String, ByVal veresi_ As String, ByVal ozel_ As String, ByVal stkkod_ As String, ByVal yenimi_ As String)
        lv1.Items.Add(ad_, 0)
        lv1.Items.Item(lv1.Items.Count - 1).SubItems.Add(paraformat(nakit_, "2", False))
        lv1.Items.Item(lv1.Items.Count - 1).SubItems.Add(paraformat(kkt_, "2", False))
        lv1.Items.Item(lv1.Items.Count - 1).SubItems.Add(paraformat(veresi_, "2", False))
        lv1.Items.Item(lv1.Items.Count - 1).SubItems.Add(ozel_)
        lv1.Items.Item(lv1.Items.Count - 1).SubItems.Add(stkkod_)
        lv1.Items.Item(lv1.Items.Count - 1).SubItems.Add(yenimi_)
        tl_mesaj.Text = lv1.Items.Count & " Detay Listelendi.."
    End Sub

    Private Sub cmsecsil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsecsil.Click
        If lv1.Items.Count = 0 Then Return
        secilimixx()
        ' secilimixx sets mm to 0 when nothing is selected, so the code below can safely read
        ' SelectedItems(0).
        If mm = 0 Then : Return : End If
        ans = MsgBox(lv1.SelectedItems.Item(0).Text & " Listeden Kaldırılsın mı ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
        If ans = vbNo Then : Return : End If
        ' Removing a row only changes the list. In edit mode the stored details are deleted and
        ' the list is written again, so the removed row does not come back.
        lv1.Items.Remove(lv1.SelectedItems.Item(0))
        tl_mesaj.Text = lv1.Items.Count & " Detay Listelendi.."
    End Sub

    ''' <summary>
    ''' Reading SelectedItems(0) throws when nothing is selected. The Catch turns that into mm = 0,
    ''' and success gives mm = 1, with the row text placed in kk.
    ''' </summary>
    Sub secilimixx()
        Try
            kk = lv1.SelectedItems.Item(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub
    ''' <summary>
    ''' Checks the form and then saves it. Each failed check shows a message and returns, with the
    ''' controls left enabled.
    ''' </summary>
    Sub kayitislemler()

        If lv1.Items.Count = 0 Then MsgBox("Detay Listesi Boş !", MsgBoxStyle.Exclamation) : Return

        texttrim(Me)
        If txtkamno.Text = "" Or txtad.Text = "" Then
            MsgBox("Bilgileri Tam Doldurunuz !", MsgBoxStyle.Exclamation, "Eksik Bilgi")
            Return
        End If
        If Len(txtad.Text) < 3 Then MsgBox("Geçerli Bir Kampanya Tanımı Belirtiniz.", MsgBoxStyle.Exclamation) : Return
        mm = rakamkontrol(txtmax.Text, False)
        If mm = False Then : txtmax.Text = "0" : End If
        mm = rakamkontrol(txtmin.Text, False)
        If mm = False Then : txtmin.Text = "0" : End If
        ' The spend limits must satisfy min < max, and they cannot both be 0. For example, min 0
        ' with max 500 passes, while 100 with 50, or 200 with 200, is refused. A limit that
        ' rakamkontrol rejects counts as 0.
        If txtmax.Text * 1 = 0 And txtmin.Text * 1 = 0 Then
            MsgBox("Max ve Min.Alışveriş Tutarı !", MsgBoxStyle.Exclamation) : Return
        End If
        If txtmin.Text * 1 > txtmax.Text * 1 Then
            MsgBox("Max ve Min.Alışveriş Tutarı !", MsgBoxStyle.Exclamation)
            Return
        End If
        If txtmin.Text * 1 = txtmax.Text * 1 Then
            MsgBox("Max ve Min.Alışveriş Tutarı !", MsgBoxStyle.Exclamation)
            Return
        End If

        mm = rakamkontrol(txtozel.Text, False)
        If mm = False Then : txtozel.Text = "0" : End If
        mm = rakamkontrol(txtsub.Text, False)
        If mm = False Then : txtsub.Text = "0" : End If

        ' sub must be at least four characters long and must not be "0". For example, "150" is
        ' refused and "1500" passes. A comma counts as a character, so "12,5" also passes.
        If txtsub.Text = "0" Or Len(txtsub.Text) < 4 Then
            MsgBox("Geçersiz Sub Değeri !", MsgBoxStyle.Exclamation)
            Return
        End If

        ' An empty expense card stops the save with no message.
        If cmbgider.Text = "" Then Return
        ' The controls stay locked while writing, so that the fields cannot change between the
        ' master write and the detail write.
        btnkaydet.Enabled = False
        GroupSet1.Enabled = False
        GroupSet2.Enabled = False
        btnvazgec.Enabled = False

        If lbldurum.Text = "y" Then

            save_kampanyaMST(txtkamno.Text, txtad.Text, cmbtip.Text, cmbgider.Text, dttarih1.Value.ToShortDateString, _
                             dttarih2.Value.ToShortDateString, txtmin.Text, txtsub.Text, txtozel.Text, _
                             txtmax.Text, cmbbelyazdir.Text.Substring(0, 1))

            ' int_kamMST = 0 is treated as a failed master write. The controls are unlocked again
            ' and the form keeps its data, so the user can retry.
            If int_kamMST = 0 Then
                MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", MsgBoxStyle.Exclamation, "Hata")
                btnkaydet.Enabled = True
                GroupSet1.Enabled = True
                GroupSet2.Enabled = True
                btnvazgec.Enabled = True
                Return
            End If

            xmesaj(Me.Text, "Kayıt Başarılı !", False)
            ' The details are written only after the master has succeeded. After that, an open
            ' campaign list is reloaded, and the form goes back to the idle state.
            kampdetaykaydet()
            If frm_kampanLst.Visible = True Then : frm_kampanLst.listeyukle() : End If
            set_acilis()
            Return
        End If

        If lbldurum.Text = "d" Then

            ' Editing first inserts the master under the same number. Only when that succeeds are
            ' the number's master rows, the stored one and the new one, and its details deleted,
            ' and the master inserted once more, so a failed insert leaves the stored campaign as
            ' it was. Because every loaded row carries "Y", the whole detail list is written again
            ' as well. If the insert fails, the form is re-enabled with the data still on screen,
            ' so Save can be repeated.
            save_kampanyaMST(txtkamno.Text, txtad.Text, cmbtip.Text, cmbgider.Text, dttarih1.Value.ToShortDateString, _
                             dttarih2.Value.ToShortDateString, txtmin.Text, txtsub.Text, txtozel.Text, _
                             txtmax.Text, cmbbelyazdir.Text.Substring(0, 1))
            If int_kamMST = 1 Then
                delete_kampanMST(txtkamno.Text, True)
                ' Pending window messages are processed between the delete and the second insert.
                Application.DoEvents()
                save_kampanyaMST(txtkamno.Text, txtad.Text, cmbtip.Text, cmbgider.Text, dttarih1.Value.ToShortDateString, _
                                 dttarih2.Value.ToShortDateString, txtmin.Text, txtsub.Text, txtozel.Text, _
                                 txtmax.Text, cmbbelyazdir.Text.Substring(0, 1))
            End If

            ' This check uses int_kamMST from the last insert that ran, which is the second insert
            ' when the first one succeeded.
            If int_kamMST = 0 Then
                MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", MsgBoxStyle.Exclamation, "Hata")
                btnkaydet.Enabled = True
                GroupSet1.Enabled = True
                GroupSet2.Enabled = True
                btnvazgec.Enabled = True
                Return
            End If

            xmesaj(Me.Text, "Kayıt Başarılı !", False)
            kampdetaykaydet()
            If frm_kampanLst.Visible = True Then : frm_kampanLst.listeyukle() : End If
            set_acilis()
            Return
        End If
    End Sub
    ''' <summary>
    ''' Writes every lv1 row flagged "Y" with save_kampanyaDET, in the order campaign number, stock
    ''' code (subitem 5), name, the three rates (subitems 1 to 3) and the flag (subitem 4). Both
    ''' loaded and added rows carry "Y", so every row is written.
    ''' </summary>
    Sub kampdetaykaydet()
        Dim ix As Integer
        For ix = 0 To lv1.Items.Count - 1
            If lv1.Items.Item(ix).SubItems.Item(6).Text = "Y" Then
                save_kampanyaDET(txtkamno.Text, lv1.Items.Item(ix).SubItems.Item(5).Text, lv1.Items.Item(ix).Text, _
                                 lv1.Items.Item(ix).SubItems.Item(1).Text, lv1.Items.Item(ix).SubItems.Item(2).Text, _
                                 lv1.Items.Item(ix).SubItems.Item(3).Text, lv1.Items.Item(ix).SubItems.Item(4).Text)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Cancel returns the form to the idle state without clearing the fields or the list. The next
    ''' New call clears them.
    ''' </summary>
    Private Sub btnvazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnvazgec.Click
        set_acilis()
    End Sub
End Class
