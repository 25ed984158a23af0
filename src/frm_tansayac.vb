' Maintains the rows of tbl_vrdsyctan through a list view and an edit panel. Clicking a row copies
' its columns into the edit controls, and the new, edit and index-edit commands open the panel and
' set lbldurum to "y", "d" or "e" ("-" when idle). kayitislemler reads that flag to choose between
' an insert, an update, or saving only the index differences through savehrk_sayac. lblilkee and
' lblilkme keep the index values taken from the selected row, and the index-only save measures the
' change against them. The shared cmd2S, dread2S and conS objects come from outside the class, and
' both queries here close them when they finish.
Imports System.Data.SqlClient
Public Class frm_tansayac
    ''' <summary>
    ''' Position of the list item that listeyukle is filling; subitems are appended through
    ''' lv1.Items(ingCount), so it must stay equal to the index of the item just added.
    ''' </summary>
    Dim ingCount As Integer
    ''' <summary>
    ''' Signed differences between the typed index values and the values captured when the row was
    ''' selected, stored as strings by implicit conversion.
    ''' </summary>
    Dim farkelek, farkmekan As String
    ''' <summary>
    ''' Each difference split into a decrease (xaz) and an increase (xart) magnitude, where at most
    ''' one of each pair is nonzero; all four are reset to "0" on every index save.
    ''' </summary>
    Dim xazELE, xartELE, xazMEK, xartMEK As String
    ''' <summary>
    ''' Fixes the window size and fills the choice lists. The order of cmbtur's items matters: index
    ''' 0 loads stock through the SYCART loader and any other index uses the SYCAZL loader.
    ''' </summary>
    Private Sub frm_tansayac_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 816
        Me.Height = 640

        Call Mod_combo.cmb_adayukle(cmbada)

        cmbtur.Items.Clear()
        cmbtur.Items.Add("Artan Endeks")
        cmbtur.Items.Add("Azalan Endeks")
        cmbtur.SelectedIndex = 0

        cmbftercih.Items.Clear()
        cmbftercih.Items.Add("1")
        cmbftercih.Items.Add("2")
        cmbftercih.SelectedIndex = 0

        ' Starts idle: the panel is locked, and the edit and delete commands wait for a row click.
        Call set_acilis()
    End Sub
    ''' <summary>
    ''' Clears only text boxes; cmbada, cmbtur, cmbstok and cmbftercih keep their previous values.
    ''' </summary>
    Sub texttemizle()
        txtad.Text = "" : txtkod.Text = ""
        txtisk.Text = "" : txtpmp.Text = ""
        txttbn.Text = ""
        txtstkkod.Text = ""
        txtozelkod.Text = ""
        txtendeks_E.Text = "" : txtendeks_M.Text = ""
    End Sub
    ''' <summary>
    ''' Rebuilds the whole list. Item text holds ada_t, and subitems 1–12 hold sayackod, sayacadi,
    ''' iskontoyzde, pompa, tabanca, syctakip, stokad, stokkod, ozelkod1, ozelkod2, elkendeks and
    ''' mekendeks. lv1_Click reads the columns by these positions, so any change in order here must
    ''' be mirrored there.
    ''' </summary>
    Sub listeyukle()
        lv1.Items.Clear()
        ingCount = 0
        Try
            ' Reads the entire table each time, sorted by ada_t then sayackod.
            cmd2S = New SqlCommand("Select * From tbl_vrdsyctan order by ada_t,sayackod", conS)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read = True
                lv1.Items.Add(dread2S.Item("ada_t").ToString, 0)
                lv1.Items(ingCount).SubItems.Add(dread2S.Item("sayackod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S.Item("sayacadi").ToString)

                ' Numeric columns are formatted for display with the False flag; lv1_Click
                ' reformats them with True when loading the edit boxes.
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S.Item("iskontoyzde").ToString, "2", False))

                lv1.Items(ingCount).SubItems.Add(dread2S.Item("pompa").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S.Item("tabanca").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S.Item("syctakip").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S.Item("stokad").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S.Item("stokkod").ToString)

                lv1.Items(ingCount).SubItems.Add(dread2S.Item("ozelkod1").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2S.Item("ozelkod2").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S.Item("elkendeks").ToString, "2", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2S.Item("mekendeks").ToString, "2", False))

                ingCount += 1
            Loop
            ' The reader must be closed before another command runs on conS, because a
            ' SqlConnection allows only one open reader unless multiple active result sets are
            ' enabled.
            dread2S.Close() : cmd2S.Dispose()
            tl_mesaj.Text = lv1.Items.Count & " Tanım "
        Catch ex As Exception
            ' On failure the list keeps whatever rows were added before the error, and the count
            ' label is not updated.
            If dread2S IsNot Nothing Then dread2S.Close()
            If cmd2S IsNot Nothing Then cmd2S.Dispose()
            MsgBox("Liste Yüklenemedi !" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation, "Hata")
        End Try
    End Sub
    ''' <summary>
    ''' Puts the form in edit state and sets the flag to "y". Edit callers overwrite lbldurum
    ''' afterwards, so they must call this first. The list is disabled so the selection cannot
    ''' change while a record is open.
    ''' </summary>
    Sub set_yeni()
        GroupSet1.Enabled = True

        btnyeni.Enabled = False : cmmyen.Enabled = False
        btnkaydet.Enabled = True : cmmkaydet.Enabled = True
        btnvazgec.Enabled = True : cmmvazgec.Enabled = True

        cmmduzelt.Enabled = False : cmenduzelt.Enabled = False : cmmsil.Enabled = False

        lbldurum.Text = "y"
        lv1.Enabled = False
        Try
            ' On an empty list the index is -1 and the call throws; the empty catch lets the
            ' method continue.
            lv1.Items(lv1.Items.Count - 1).EnsureVisible()
        Catch exc As Exception

        End Try
        Try
            cmbada.Focus()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Idle state. Edit and delete stay disabled until lv1_Click has loaded a row.
    ''' </summary>
    Sub set_acilis()
        GroupSet1.Enabled = False

        btnyeni.Enabled = True : cmmyen.Enabled = True
        btnkaydet.Enabled = False : cmmkaydet.Enabled = False
        btnvazgec.Enabled = False : cmmvazgec.Enabled = False

        cmmduzelt.Enabled = False : cmenduzelt.Enabled = False : cmmsil.Enabled = False

        lbldurum.Text = "-"
        lv1.Enabled = True
        Try
            lv1.Focus()
        Catch exc As Exception

        End Try
    End Sub
    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        Call xmesaj(Me.Text, "Kapatıldı", False)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the selected row into the edit controls. secilimi reports through the shared mm flag
    ''' whether anything is selected; a click on empty space leaves nothing selected.
    ''' </summary>
    Private Sub lv1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv1.Click
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0 : Call secilimi()
        If mm = 0 Then Exit Sub
        Try
            cmbada.Text = lv1.SelectedItems(0).Text
        Catch
            MsgBox("Ada Tanımı :" & lv1.SelectedItems(0).Text & " Silinmiş veya Hatalı !", MsgBoxStyle.Exclamation)
        End Try

        ' The key code is copied directly from column 1 without a lookup.
        txtkod.Text = lv1.SelectedItems(0).SubItems(1).Text

        txtisk.Text = lv1.SelectedItems(0).SubItems(3).Text
        txtad.Text = lv1.SelectedItems(0).SubItems(2).Text

        txtpmp.Text = lv1.SelectedItems(0).SubItems(4).Text
        txttbn.Text = lv1.SelectedItems(0).SubItems(5).Text
        Try
            ' Selects the cmbtur entry matching the stored syctakip text; if the assignment
            ' throws, the first entry is used.
            cmbtur.Text = lv1.SelectedItems(0).SubItems(6).Text
        Catch ex As Exception
            cmbtur.SelectedIndex = 0
        End Try

        ' The stock list is reloaded for the chosen cmbtur index before cmbstok.Text is assigned,
        ' so the stored stock name is matched against the correct list.
        cmbstok.Items.Clear()
        If cmbtur.SelectedIndex = 0 Then
            Call cmb_akrstokyukle_SYCART_icin(cmbstok)
        Else
            Call cmb_akrstokyukle_SYCAZL_icin(cmbstok)
        End If
        txtstkkod.Text = lv1.SelectedItems(0).SubItems(8).Text
        Try
            cmbstok.Text = lv1.SelectedItems(0).SubItems(7).Text
        Catch
            MsgBox("Stok Kartı :" & lv1.SelectedItems(0).SubItems(7).Text & " Silinmiş veya Hatalı !", MsgBoxStyle.Exclamation)
        End Try


        ' ozelkod1 goes into txtozelkod and ozelkod2 into cmbftercih.
        txtozelkod.Text = lv1.SelectedItems(0).SubItems(9).Text
        cmbftercih.Text = lv1.SelectedItems(0).SubItems(10).Text

        'elektroniktanimlar
        txtendeks_E.Text = paraformat(lv1.SelectedItems(0).SubItems(11).Text, "2", True)
        'mekaniktanimlar
        txtendeks_M.Text = paraformat(lv1.SelectedItems(0).SubItems(12).Text, "2", True)

        ' Pending messages are processed, then the two index values shown at selection are saved
        ' in labels. For example, if elkendeks shows 1200, lblilkee becomes 1200, and a later
        ' index-only save of 1150 records a decrease of 50.
        Application.DoEvents()
        lblilkee.Text = txtendeks_E.Text
        lblilkme.Text = txtendeks_M.Text

        ' Edit and delete are enabled only after a row has been fully copied.
        cmmduzelt.Enabled = True : cmenduzelt.Enabled = True : cmmsil.Enabled = True
    End Sub
    ''' <summary>
    ''' SelectedItems(0) throws when nothing is selected. The result is returned through the shared
    ''' mm (1 or 0), and kk receives the selected item's text.
    ''' </summary>
    Sub secilimi()
        Try
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch
            mm = 0
        End Try
    End Sub
    ''' <summary>
    ''' Escape inside the list closes the form.
    ''' </summary>
    Private Sub lv1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lv1.KeyPress
        If e.KeyChar = ChrW(Keys.Escape) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub
    Private Sub cmmvazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmvazgec.Click
        Call set_acilis()
    End Sub
    Private Sub btnvazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnvazgec.Click
        Call set_acilis()
    End Sub
    ''' <summary>
    ''' Enables every field except txtstkkod and the two index boxes; each caller decides on the
    ''' index boxes itself.
    ''' </summary>
    Sub genenabled()
        cmbada.Enabled = True
        txtkod.Enabled = True
        txtisk.Enabled = True
        txtad.Enabled = True
        txtpmp.Enabled = True
        txttbn.Enabled = True
        cmbtur.Enabled = True
        cmbstok.Enabled = True
        txtozelkod.Enabled = True
        cmbftercih.Enabled = True
    End Sub
    ''' <summary>
    ''' Mirror of genenabled; used by the index-only edit so that only the index boxes stay
    ''' editable.
    ''' </summary>
    Sub gendisabled()
        cmbada.Enabled = False
        txtkod.Enabled = False
        txtisk.Enabled = False
        txtad.Enabled = False
        txtpmp.Enabled = False
        txttbn.Enabled = False
        cmbtur.Enabled = False
        cmbstok.Enabled = False
        txtozelkod.Enabled = False
        cmbftercih.Enabled = False
    End Sub
    ''' <summary>
    ''' Full edit of the loaded record, recognised by a non-empty txtad. set_yeni must run before
    ''' lbldurum is changed to "d". The code box is locked, so edit_syctanim receives the code
    ''' loaded from the row. The index boxes are locked because edit_syctanim is not passed any
    ''' index values.
    ''' </summary>
    Private Sub cmmduzelt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmduzelt.Click
        If lv1.Items.Count = 0 Then Exit Sub
        If txtad.Text = "" Then
            MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation)
        Else
            Call set_yeni()
            lbldurum.Text = "d"
            Call genenabled()
            txtkod.Enabled = False
            txtendeks_E.Enabled = False
            txtendeks_M.Enabled = False
            Try
                cmbada.Focus()
            Catch ex As Exception

            End Try

        End If
    End Sub
    ''' <summary>
    ''' New record: the fields are cleared and the index boxes enabled so starting values can be
    ''' typed. The code from ver_yenisayackod is filled in after set_yeni, and txtkod stays
    ''' editable.
    ''' </summary>
    Private Sub btnyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeni.Click
        Call texttemizle()
        Call genenabled()
        txtad.Enabled = True
        txtendeks_E.Enabled = True
        txtendeks_M.Enabled = True
        Call set_yeni()
        txtkod.Text = ver_yenisayackod()
    End Sub
    ''' <summary>
    ''' Menu counterpart of btnyeni_Click with the same steps.
    ''' </summary>
    Private Sub cmmyen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmyen.Click
        Call texttemizle()
        Call genenabled()
        txtad.Enabled = True
        txtendeks_E.Enabled = True
        txtendeks_M.Enabled = True
        Call set_yeni()
        txtkod.Text = ver_yenisayackod()
    End Sub
    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        Call kayitislemler()
    End Sub
    Private Sub cmmkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmkaydet.Click
        Call kayitislemler()
    End Sub

    ''' <summary>
    ''' Enter moves on to the electronic index when it is editable (new mode), otherwise to the save
    ''' button.
    ''' </summary>
    Private Sub cmbftercih_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbftercih.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True

            If txtendeks_E.Enabled = True Then
                txtendeks_E.Focus()
            Else
                btnkaydet.Focus()
            End If
        End If
        ' Only digits, backspace and comma pass; the comma is accepted as the decimal separator.
        ' Enter is also marked handled here, which does not undo the focus move above.
        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back AndAlso Not e.KeyChar = "," Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Enter goes to txtkod when it is editable (new mode); otherwise it skips to the discount box,
    ''' because edit mode locks the code.
    ''' </summary>
    Private Sub cmbada_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbada.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            If txtkod.Enabled = True Then
                txtkod.Focus()
            Else
                txtisk.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves along the fixed chain cmbada, txtkod, txtisk, txtad, txtpmp, txttbn, cmbtur,
    ''' cmbstok, txtozelkod, cmbftercih, txtendeks_E, txtendeks_M, btnkaydet.
    ''' </summary>
    Private Sub txtkod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkod.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtisk.Focus()
        End If
    End Sub
    Private Sub txtisk_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtisk.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtad.Focus()
        End If
        ' The same digit, backspace and comma filter is used on the numeric boxes.
        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back AndAlso Not e.KeyChar = "," Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtad.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtpmp.Focus()
        End If
    End Sub

    Private Sub txtpmp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpmp.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txttbn.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back AndAlso Not e.KeyChar = "," Then
            e.Handled = True
        End If
    End Sub
    Private Sub txttbn_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttbn.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            cmbtur.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back AndAlso Not e.KeyChar = "," Then
            e.Handled = True
        End If
    End Sub
    Private Sub cmbtur_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbtur.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            cmbstok.Focus()
        End If
    End Sub
    Private Sub cmbstok_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbstok.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtozelkod.Focus()
        End If
    End Sub
    Private Sub txtozelkod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtozelkod.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            cmbftercih.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter goes to the mechanical index when it is editable, otherwise to the save button.
    ''' </summary>
    Private Sub txtendeks_E_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtendeks_E.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            If txtendeks_M.Enabled = True Then
                txtendeks_M.Focus()
            Else
                btnkaydet.Focus()
            End If
        End If
        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back AndAlso Not e.KeyChar = "," Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Index-only edit, flag "e": every other field is locked, and lblilkee and lblilkme still hold
    ''' the values from the row click as the baseline.
    ''' </summary>
    Private Sub cmenduzelt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmenduzelt.Click
        If lv1.Items.Count = 0 Then Exit Sub

        If txtad.Text = "" Then
            MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation)
        Else
            Call set_yeni()
            lbldurum.Text = "e"
            Call gendisabled()
            txtendeks_E.Enabled = True
            txtendeks_M.Enabled = True
            Try
                txtendeks_E.Focus()
            Catch ex As Exception

            End Try

        End If
    End Sub
    ''' <summary>
    ''' Asks for confirmation, then refuses to delete while ver_syckayitsayi_hrk reports linked
    ''' movement rows for the code; mm * 1 forces a numeric comparison.
    ''' </summary>
    Private Sub cmmsil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmsil.Click
        If lv1.Items.Count = 0 Then Exit Sub
        If txtad.Text = "" Or txtkod.Text = "" Then
            MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation)
        Else
            ans = MsgBox("Kayıt : " & txtkod.Text & "/" & txtad.Text & " Silinsin mi ?", vbQuestion + vbYesNo, "Onay")
            If ans = vbNo Then Exit Sub
            mm = ver_syckayitsayi_hrk(txtkod.Text)
            If mm * 1 > 0 Then
                MsgBox(txtad.Text & " Sayaç Kartına Bağlı " & mm & " Adet Hareket Var.", MsgBoxStyle.Critical, "Silme Başarısız !")
            Else
                ' The delete receives both the code and the name, then the list is reloaded and
                ' the form returns to idle.
                delete_syctan(txtkod.Text, txtad.Text)
                Call xmesaj(Me.Text, "Silme Komutu İşlendi !", False)
                Call listeyukle()
                Call set_acilis()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Dispatches on lbldurum. "e" skips all the field validation below and goes straight to the
    ''' index save.
    ''' </summary>
    Sub kayitislemler()
        If lbldurum.Text = "e" Then                         'yalnız endeks kayıtları yapılacaksa
            Call endekskayitislemler()
        Else
            Call texttrim(Me)
            ' Name, code and cmbada are required; the other fields are defaulted below instead of
            ' rejected.
            If txtad.Text = "" Or txtkod.Text = "" Or cmbada.Text = "" Then
                MsgBox("Bilgileri Tam Doldurunuz !", MsgBoxStyle.Exclamation)
                Exit Sub
            Else
                ' When rakamkontrol returns 0, the field is reset to "0" rather than the save
                ' being refused.
                mm = rakamkontrol(txtisk.Text, False) : If mm = 0 Then txtisk.Text = "0"
                mm = rakamkontrol(txtpmp.Text, False) : If mm = 0 Then txtpmp.Text = "0"
                mm = rakamkontrol(txttbn.Text, False) : If mm = 0 Then txttbn.Text = "0"

                ' Requires both the stock name and its code; the code comes from cmbstok_LostFocus
                ' or from the row click.
                If txtstkkod.Text = "" Or cmbstok.Text = "" Then
                    MsgBox("Stok Seçimi !", MsgBoxStyle.Exclamation)
                    Exit Sub
                Else
                    cmbftercih.Text = Trim(cmbftercih.Text)
                    ' cmbftercih falls back to "1", and an empty txtozelkod becomes "0".
                    mm = rakamkontrol(cmbftercih.Text, False) : If mm = 0 Then cmbftercih.Text = "1"
                    mm = rakamkontrol(txtendeks_E.Text, False) : If mm = 0 Then txtendeks_E.Text = "0"
                    mm = rakamkontrol(txtendeks_M.Text, False) : If mm = 0 Then txtendeks_M.Text = "0"

                    If txtozelkod.Text = "" Then txtozelkod.Text = "0"
                    ' Disabled to block a second click during the save. It is re-enabled only on
                    ' failure; on success set_acilis keeps it disabled.
                    btnkaydet.Enabled = False

                    If lbldurum.Text = "y" Then
                        ' The insert also passes the literal "Elektronik", both starting index
                        ' values, and MDI1.lblstrCN.Text.
                        Call save_syctanim(cmbada.Text, txtkod.Text, txtad.Text, _
                                           txtpmp.Text, txttbn.Text, cmbtur.Text, _
                                           cmbstok.Text, txtstkkod.Text, txtisk.Text, "Elektronik", _
                                           txtozelkod.Text, cmbftercih.Text, txtendeks_E.Text, txtendeks_M.Text, MDI1.lblstrCN.Text)

                        ' The save result comes back through the shared int_akrkayit1, where 0
                        ' means failure and the panel stays open for another try.
                        If int_akrkayit1 = 0 Then
                            MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", MsgBoxStyle.Exclamation, "Hata")
                            btnkaydet.Enabled = True
                            Exit Sub
                        Else
                            Call xmesaj(Me.Text, "Kayıt Başarılı !", False)
                            Call listeyukle()
                            Call set_acilis()
                            Exit Sub
                        End If
                    ElseIf lbldurum.Text = "d" Then
                        ' The update passes no index values, so index changes go only through
                        ' endekskayitislemler.
                        Call edit_syctanim(cmbada.Text, txtkod.Text, txtad.Text, _
                                           txtpmp.Text, txttbn.Text, cmbtur.Text, _
                                           cmbstok.Text, txtstkkod.Text, txtisk.Text, _
                                           txtozelkod.Text, cmbftercih.Text)
                        If int_akrkayit1 = 0 Then
                            MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", MsgBoxStyle.Exclamation, "Hata")
                            btnkaydet.Enabled = True
                            Exit Sub
                        Else
                            Call xmesaj(Me.Text, "Düzeltme Başarılı !", False)
                            Call listeyukle()
                            Call set_acilis()
                            Exit Sub
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Stores an index change as a movement instead of overwriting the definition. For example,
    ''' baseline 1200 and typed 1150 give farkelek -50, so xazELE is 50 and xartELE is 0; typed 1300
    ''' gives xartELE 100. With no change, both stay "0".
    ''' </summary>
    Sub endekskayitislemler()
        If txtkod.Text = "" Then
            MsgBox("Sayaç Seçiniz !", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
            mm = rakamkontrol(txtendeks_E.Text, False) : If mm = 0 Then txtendeks_E.Text = "0"
            mm = rakamkontrol(txtendeks_M.Text, False) : If mm = 0 Then txtendeks_M.Text = "0"
            ' Relies on VB's implicit string-to-number conversion; * 1 forces numeric arithmetic
            ' before subtracting the label text.
            farkelek = (txtendeks_E.Text * 1) - lblilkee.Text
            farkmekan = (txtendeks_M.Text * 1) - lblilkme.Text
            xazELE = "0" : xartELE = "0"
            xazMEK = "0" : xartMEK = "0"
            If farkelek * 1 <> 0 Then
                If (farkelek * 1) < 0 Then
                    xazELE = farkelek * -1
                    xartELE = 0
                ElseIf (farkelek * 1) > 0 Then
                    xartELE = (farkelek * 1)
                    xazELE = 0
                End If
            End If

            If farkmekan * 1 <> 0 Then
                If (farkmekan * 1) < 0 Then
                    xazMEK = farkmekan * -1
                    xartMEK = 0
                ElseIf (farkmekan * 1) > 0 Then
                    xartMEK = (farkmekan * 1)
                    xazMEK = 0
                End If
            End If

            ' The timestamp is the first 16 characters of Now.ToString, so its layout follows the
            ' current culture's date format.
            Call savehrk_sayac(txtkod.Text, Now.ToString.Substring(0, 16), "0", xartELE, xazELE, xartMEK, xazMEK, True, MDI1.lblstrCN.Text)
            MsgBox("Düzenleme Başarılı !")
            listeyukle() : Call set_acilis()
        End If
    End Sub
    ''' <summary>
    ''' Reloads the stock list for the chosen cmbtur index only in new mode; in edit mode the list
    ''' loaded at the row click remains.
    ''' </summary>
    Private Sub cmbtur_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbtur.LostFocus
        If lbldurum.Text = "y" Then
            cmbstok.Items.Clear()
            If cmbtur.SelectedIndex = 0 Then
                Call cmb_akrstokyukle_SYCART_icin(cmbstok)
            Else
                Call cmb_akrstokyukle_SYCAZL_icin(cmbstok)
            End If
        End If

    End Sub
    '------------------------------------------------
    Private Sub txtendeks_M_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtendeks_M.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            btnkaydet.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back AndAlso Not e.KeyChar = "," Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Each time the stock box is left with text in it, txtstkkod is refilled from the stock name.
    ''' </summary>
    Private Sub cmbstok_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbstok.LostFocus
        If cmbstok.Text <> "" Then
            txtstkkod.Text = get_AKRstokkod_addan(cmbstok.Text)
        End If
    End Sub
    ''' <summary>
    ''' Leaving cmbada refills the discount from that entry, overwriting any discount loaded from
    ''' the row.
    ''' </summary>
    Private Sub cmbada_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbada.LostFocus
        If cmbada.Text <> "" Then
            Call adabilgisial()
        End If
    End Sub
    ''' <summary>
    ''' Reads the discount for the chosen cmbada value through a parameterized query. If no row is
    ''' found, Read returns False and Item throws; that case and any conversion failure both set the
    ''' discount to "0". The * 1 turns the stored value into a plain number.
    ''' </summary>
    Sub adabilgisial()
        Try
            cmd2S = New SqlCommand("SELECT iskonto FROM tbl_vrdada where ada_t = @ada_t", conS)
            cmd2S.Parameters.AddWithValue("@ada_t", cmbada.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            txtisk.Text = dread2S.Item("iskonto").ToString * 1
            dread2S.Close() : cmd2S.Dispose()
        Catch ex As Exception
            txtisk.Text = "0"
            dread2S.Close() : cmd2S.Dispose()
        End Try
    End Sub

    Private Sub lv1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv1.SelectedIndexChanged

    End Sub

    Private Sub txtendeks_E_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtendeks_E.TextChanged

    End Sub

    Private Sub txtkod_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtkod.TextChanged

    End Sub
End Class
