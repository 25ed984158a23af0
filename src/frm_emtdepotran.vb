''' <summary>
''' Moves stock items from one depot to another: the user starts a document, picks the sending and
''' receiving depots and the responsible person, then adds lines by barcode or stock name plus a
''' quantity to lv2. On save, kayitislemler writes one header through xemt_deprtrns and then
''' detaykaydet writes two movement records per line through xemthrk, one on each depot. The form
''' switches between an idle state (xacilisset) and an editing state (xyeniset). It relies on cmd2S,
''' dread2S, conS, mm and kk, which it uses but does not declare.
''' </summary>
Public Class frm_emtdepotran
    ''' <summary>
    ''' Document id built once per save as "D" plus sidolustur; detaykaydet reads this field, so
    ''' every movement record of one save shares it.
    ''' </summary>
    Dim BelgeIDSI As String
    Private Sub frm_emtdepotran_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = 665
        Me.Height = 520
        cmbdepoal.Items.Clear()
        cmbdepogon.Items.Clear()
        ' Depots are the fixed numbers 1 to 6, kept as text and turned into numbers in detaykaydet
        ' with "* 1".
        cmbdepoal.Items.Add("1")
        cmbdepoal.Items.Add("2")
        cmbdepoal.Items.Add("3")
        cmbdepoal.Items.Add("4")
        cmbdepoal.Items.Add("5")
        cmbdepoal.Items.Add("6")
        cmbdepogon.Items.Add("1")
        cmbdepogon.Items.Add("2")
        cmbdepogon.Items.Add("3")
        cmbdepogon.Items.Add("4")
        cmbdepogon.Items.Add("5")
        cmbdepogon.Items.Add("6")
        ' Receiving defaults to "1" and sending to "2", so the defaults already pass the
        ' same-depot check in kayitislemler.
        cmbdepoal.SelectedIndex = 0
        cmbdepogon.SelectedIndex = 1
        cmb_yukleprsmst(cmbprs)
        cmb_yukleemtstok(cmbstok)
    End Sub

    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Only the three text boxes are cleared; the stock labels and cmbstok keep their values.
    ''' </summary>
    Sub texttemizle()
        txtbarkod.Text = ""
        txtbelgeno.Text = ""
        txtmiktar.Text = ""
    End Sub
    ''' <summary>
    ''' Idle state: the input groups are locked and only "new" is enabled, with each button kept in
    ''' step with its context-menu twin.
    ''' </summary>
    Sub xacilisset()
        GroupSet1.Enabled = False
        GroupSet3.Enabled = False
        btnkaydet.Enabled = False
        cmm_kaydet.Enabled = False
        btnyeni.Enabled = True
        cmm_yeni.Enabled = True
        btnvazgec.Enabled = False
        cmm_vazgec.Enabled = False
    End Sub

    ''' <summary>
    ''' Editing state: clears earlier lines and inputs, so a new document never inherits rows.
    ''' </summary>
    Sub xyeniset()
        GroupSet1.Enabled = True
        GroupSet3.Enabled = True
        lv2.Items.Clear()
        texttemizle()
        btnkaydet.Enabled = True
        cmm_kaydet.Enabled = True
        btnyeni.Enabled = False
        cmm_yeni.Enabled = False
        btnvazgec.Enabled = True
        cmm_vazgec.Enabled = True
        ' Focus can fail if the form is not yet shown; the error is ignored.
        Try
            txtbelgeno.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnvazgec_Click(sender As Object, e As EventArgs) Handles btnvazgec.Click
        xacilisset()
    End Sub

    Private Sub cmm_vazgec_Click(sender As Object, e As EventArgs) Handles cmm_vazgec.Click
        xacilisset()
    End Sub

    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        xyeniset()
    End Sub

    ''' <summary>
    ''' Enter moves through the fields in the order belgeno, date, personnel, sending depot,
    ''' receiving depot, barcode, stock, quantity, add button. Esc closes the form only from this
    ''' box.
    ''' </summary>
    Private Sub txtbelgeno_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtbelgeno.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            dttarih.Focus()
            Exit Sub
        End If
        If e.KeyChar = Chr(27) Then
            Me.Close()
            Exit Sub
        End If
    End Sub

    Private Sub dttarih_KeyPress(sender As Object, e As KeyPressEventArgs) Handles dttarih.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbprs.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub cmbprs_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbprs.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbdepogon.Focus()
            Exit Sub
        End If
    End Sub
    Private Sub cmbdepogon_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbdepogon.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbdepoal.Focus()
            Exit Sub
        End If
    End Sub
    Private Sub cmbdepoal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbdepoal.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtbarkod.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub txtbarkod_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtbarkod.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbstok.Focus()
            Exit Sub
        End If
        ' Only digits, backspace (Chr(8)) and comma get through, so "12,5" can be typed but "-" or
        ' letters are dropped.
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> Chr(8) Then
                If e.KeyChar <> "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub cmbstok_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbstok.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtmiktar.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub txtmiktar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtmiktar.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnekle.Focus()
            Exit Sub
        End If
        ' Same filter as the barcode box.
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> Chr(8) Then
                If e.KeyChar <> "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub
    ''' <summary>
    ''' Checks run in this order: an empty list exits silently, then a blank document number is
    ''' filled with "D" plus belgenoolustur. That happens before the depot and personnel checks, so
    ''' a save rejected by them still leaves the generated number in the box.
    ''' </summary>
    Sub kayitislemler()
        If lv2.Items.Count = 0 Then
            Exit Sub
        End If
        txtbelgeno.Text = Trim(txtbelgeno.Text)
        If txtbelgeno.Text = "" Then
            txtbelgeno.Text = "D" & belgenoolustur()
        End If
        ' Compared as text; both lists hold the same strings, so picking "3" in both is rejected.
        If cmbdepoal.Text = cmbdepogon.Text Then
            MsgBox("Gönderen ve Alan Depo Aynı Olamaz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If cmbprs.Text = "" Then
            MsgBox("Sorumlu Personel Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Save is disabled before any write so a second click cannot store the document twice;
        ' only xyeniset enables it again.
        btnkaydet.Enabled = False
        cmm_kaydet.Enabled = False
        'belge kaydet
        BelgeIDSI = "D" & sidolustur()
        ' Header gets sending depot first, then receiving, with the date in short form.
        xemt_deprtrns(cmbdepogon.Text, cmbdepoal.Text, dttarih.Value.ToShortDateString, txtbelgeno.Text, cmbprs.Text, BelgeIDSI)
        detaykaydet(BelgeIDSI)
        MsgBox("Kayıt Başarılı !", MsgBoxStyle.Information)
        xacilisset()
    End Sub
    ''' <summary>
    ''' For each row, SubItems(1) is the stock code, (3) the quantity and (4) the group value, the
    ''' layout satirekle builds. The first call puts the quantity in the sixth argument with the
    ''' sending depot; the second puts it in the fifth with the receiving depot. Each call gets its
    ''' own sidolustur id. "* 1" throws if the text is not numeric.
    ''' </summary>
    Sub detaykaydet(ByVal blgid_ As String)
        For i As Integer = 0 To lv2.Items.Count - 1 Step 1
            '0 - depoyu azalt depo aktarmadan stok düşümlü 
            xemthrk(lv2.Items(i).SubItems(1).Text, dttarih.Value.ToString, txtbelgeno.Text, "Depo Transferi", "0", lv2.Items(i).SubItems(3).Text, "DepoTransferi", "1", "0", "0", "1", "1", "0", "DepoTransferi", BelgeIDSI, sidolustur, "0", "0", lv2.Items(i).SubItems(4).Text * 1, cmbdepogon.Text * 1, True)
            ' Lets the window repaint between the two writes of a row.
            Application.DoEvents()
            xemthrk(lv2.Items(i).SubItems(1).Text, dttarih.Value.ToString, txtbelgeno.Text, "Depo Transferi", lv2.Items(i).SubItems(3).Text, "0", "DepoTransferi", "1", "0", "0", "1", "1", "0", "DepoTransferi", BelgeIDSI, sidolustur, "0", "0", lv2.Items(i).SubItems(4).Text * 1, cmbdepoal.Text * 1, True)
        Next
    End Sub

    ''' <summary>
    ''' Leaving the barcode box looks up the stock by barcode and fills the name.
    ''' </summary>
    Private Sub txtbarkod_LostFocus(sender As Object, e As EventArgs) Handles txtbarkod.LostFocus
        If txtbarkod.Text = "" Then
            Exit Sub
        End If
        stokbilgial(txtbarkod.Text, True)
    End Sub
    ''' <summary>
    ''' True searches by barcode and fills the name; False searches by name and fills the barcode.
    ''' Only the first matching row is read. With no match, Read returns False, Item throws, and the
    ''' catch blanks lblstokkod so btnekle refuses the line.
    ''' </summary>
    Sub stokbilgial(ByVal deger_ As String, ByVal barkodmu_ As Boolean)
        If barkodmu_ = True Then
            Try
                cmd2S = New SqlClient.SqlCommand("Select * From tbl_emtstk where barkod = @deger", conS)
                cmd2S.Parameters.AddWithValue("@deger", deger_)
                dread2S = cmd2S.ExecuteReader()
                dread2S.Read()
                lblstokkod.Text = dread2S.Item("stk_kod").ToString
                cmbstok.Text = dread2S.Item("stk_ad").ToString
                lblgrpint.Text = dread2S.Item("grpint").ToString
                ' Remembers the name found by barcode so cmbstok_LostFocus can skip a second
                ' lookup.
                lblbarktangelenad.Text = dread2S.Item("stk_ad").ToString
                dread2S.Close()
                cmd2S.Dispose()
            Catch ex As Exception
                lblstokkod.Text = ""
                dread2S.Close()
                cmd2S.Dispose()
            End Try
        Else
            Try
                cmd2S = New SqlClient.SqlCommand("Select * From tbl_emtstk where stk_ad = @deger", conS)
                cmd2S.Parameters.AddWithValue("@deger", deger_)
                dread2S = cmd2S.ExecuteReader()
                dread2S.Read()
                lblstokkod.Text = dread2S.Item("stk_kod").ToString
                txtbarkod.Text = dread2S.Item("barkod").ToString
                lblgrpint.Text = dread2S.Item("grpint").ToString
                dread2S.Close()
                cmd2S.Dispose()
            Catch ex As Exception
                lblstokkod.Text = ""
                dread2S.Close()
                cmd2S.Dispose()
            End Try
        End If

    End Sub

    Private Sub cmbstok_LostFocus(sender As Object, e As EventArgs) Handles cmbstok.LostFocus
        If cmbstok.Text = "" Then
            Exit Sub
        End If
        ' Skips the name lookup when the name came from the barcode lookup and a code is already
        ' set.
        If lblstokkod.Text <> "" And cmbstok.Text = lblbarktangelenad.Text Then
            Exit Sub
        End If
        stokbilgial(cmbstok.Text, False)
    End Sub

    Private Sub cmbstok_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbstok.SelectedIndexChanged

    End Sub

    Private Sub btnekle_Click(sender As Object, e As EventArgs) Handles btnekle.Click
        ' A stock code of "0" counts as no stock.
        If lblstokkod.Text = "" Or lblstokkod.Text = "0" Or cmbstok.Text = "" Or txtbarkod.Text = "" Then
            MsgBox("Stok Seçiniz.. !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        'miktar gir
        mm = CInt(rakamkontrol(txtmiktar.Text, False))
        If mm = 0 Then
            MsgBox("Geçersiz Miktar !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Blocks double adds; satirekle enables the button again.
        btnekle.Enabled = False
        satirekle()
    End Sub

    Sub satirekle()
        ' Column order set here (barcode, code, name, quantity, group) is the order detaykaydet
        ' reads by index.
        lv2.Items.Add(txtbarkod.Text, 0)
        lv2.Items(lv2.Items.Count - 1).SubItems.Add(lblstokkod.Text)
        lv2.Items(lv2.Items.Count - 1).SubItems.Add(cmbstok.Text)
        lv2.Items(lv2.Items.Count - 1).SubItems.Add(txtmiktar.Text)
        lv2.Items(lv2.Items.Count - 1).SubItems.Add(lblgrpint.Text)
        Try
            ' cmbstok and lblbarktangelenad are not cleared, so the previous name stays shown.
            txtbarkod.Text = ""
            txtmiktar.Text = ""
            lblstokkod.Text = ""
            lblgrpint.Text = ""
            btnekle.Enabled = True
            txtbarkod.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmsecsatsil_Click(sender As Object, e As EventArgs) Handles cmsecsatsil.Click
        If lv2.Items.Count = 0 Then
            Exit Sub
        End If
        listedenkaldir()
    End Sub
    ''' <summary>
    ''' satirsecilimi sets mm to 1 when a row is selected and 0 when none is; mm is reset first so
    ''' an old value cannot pass.
    ''' </summary>
    Sub listedenkaldir()
        mm = 0
        satirsecilimi()
        If mm = 0 Then
            Exit Sub
        End If
        ' With several rows selected, only the first is removed.
        lv2.Items.Remove(lv2.SelectedItems(0))
    End Sub

    Sub satirsecilimi()
        Try
            ' SelectedItems(0) throws when nothing is selected, which is how the catch detects it.
            kk = lv2.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

    Private Sub lv2_DoubleClick(sender As Object, e As EventArgs) Handles lv2.DoubleClick
        If lv2.Items.Count = 0 Then
            Exit Sub
        End If
        listedenkaldir()
    End Sub

    Private Sub txtbelgeno_TextChanged(sender As Object, e As EventArgs) Handles txtbelgeno.TextChanged

    End Sub

    Private Sub txtmiktar_TextChanged(sender As Object, e As EventArgs) Handles txtmiktar.TextChanged

    End Sub
End Class
