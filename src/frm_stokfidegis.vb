''' <summary>
''' Lets the user review and edit sale prices and VAT for fuel or goods stock items in bulk, then
''' writes back only the rows that changed. The type combo decides which group list fills cmbgrp and
''' which table btndevam loads into lv1. lblstoktip records which type's groups are currently
''' loaded, so cmbgrp is rebuilt only when the type really changes. lv1 is the working copy: column
''' 6 holds a change flag, lblsecili holds the row being edited, and the lblilk labels hold that
''' row's loaded values so btnekle can detect an edit, mark the row and step to the next. When
''' opened through belirle with "EMT", the form instead edits one supplied item, adds it as a
''' flagged row and closes after saving.
''' </summary>
Public Class frm_stokfidegis

    ''' <summary>
    ''' Index of the row just added to lv1 while loading; it must equal lv1's item count before each
    ''' add, so it is reset wherever the list is cleared.
    ''' </summary>
    Dim ingCount As Integer
    ''' <summary>
    ''' Number of rows flagged as changed, counted at save time.
    ''' </summary>
    Dim xfdegisen As Integer
    ''' <summary>
    ''' Set to 1 when the current edit differs from the row's loaded sale prices or VAT, otherwise
    ''' 0.
    ''' </summary>
    Dim xfdegistimi As Integer

    Private Sub frm_stokfidegis_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        xmesaj(Me.Text, "Kapatıldı..", False)

    End Sub

    ''' <summary>
    ''' Prepares the form for browsing fuel stock, which matches lblstoktip "0" set at load: fills
    ''' cmbgrp with the catch-all entry plus fuel groups and clears any earlier list.
    ''' </summary>
    Public Sub ilk()

        Try

            cmbgrp.Items.Clear()
            cmbgrp.Items.Add("Tüm Gruplar")
            cmb_yukleakrgrp(cmbgrp)

            lv1.Items.Clear()
            cmbtur.Focus()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Entry point for editing one item supplied by the caller. It switches to goods, pins cmbgrp
    ''' to the single given group, fills the edit boxes and disables the selection group so no list
    ''' can be loaded. nerden_ goes into lblnerden, which btnekle and btnkaydet test for "EMT".
    ''' </summary>
    Public Sub belirle(ByVal nerden_ As String, ByVal stkkod_ As String,
                       ByVal stkad_ As String, ByVal grup_ As String,
                       ByVal satis1_ As String, ByVal satis2_ As String,
                       ByVal alis_ As String, ByVal kdv_ As String)


        lblnerden.Text = nerden_

        cmbtur.SelectedIndex = 1

        cmbgrp.Items.Clear()
        cmbgrp.Items.Add(grup_)
        cmbgrp.SelectedIndex = 0

        lblstkod.Text = stkkod_
        lblstokad.Text = stkad_
        txtsat1.Text = satis1_
        txtsat2.Text = satis2_
        txtalis.Text = alis_
        txtkdv.Text = kdv_

        ' Records that goods are now in effect, so leaving cmbtur does not make stokyuklebelirt
        ' reload cmbgrp over the pinned group.
        lblstoktip.Text = "1"

        GroupSet1.Enabled = False

        Try
            txtsat1.SelectAll()
            txtsat1.Focus()
        Catch ex As Exception
        End Try


    End Sub


    Private Sub frm_stokfidegis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Width = 560
        Height = 556

        cmbtur.Items.Clear()
        cmbtur.Items.Add("Akaryakıt")
        cmbtur.Items.Add("Emtia")
        ' Starts on fuel; the lblstoktip "0" below must match SelectedIndex 0 so that leaving
        ' cmbtur without changing it does nothing.
        cmbtur.SelectedIndex = 0

        lblstoktip.Text = "0"

    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        Me.Close()
    End Sub

    Private Sub cmbtur_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbtur.KeyPress
        ' Enter moves on to the group combo and Escape closes the form; both keys are marked
        ' handled so the combo does not also act on them.
        If e.KeyChar = ChrW(13) Then
            e.Handled = True

            cmbgrp.Focus()
        ElseIf e.KeyChar = ChrW(Keys.Escape) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub cmbtur_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbtur.LostFocus
        ' Multiplying the label text by 1 turns it into a number; groups are rebuilt only when the
        ' chosen type index differs from the type last loaded.
        If lblstoktip.Text * 1 = cmbtur.SelectedIndex * 1 Then
        Else
            stokyuklebelirt()
        End If
    End Sub

    ''' <summary>
    ''' Swaps cmbgrp's contents between fuel and goods groups. Example: with lblstoktip "0" and
    ''' Emtia chosen (index 1), goods groups are loaded and lblstoktip becomes "1"; leaving the
    ''' combo again on Emtia then matches and changes nothing.
    ''' </summary>
    Public Sub stokyuklebelirt()
        'Grupları yeniden yükle

        'Önceki tur ile
        '0 ise akaryakıt 1 ise emtia
        If lblstoktip.Text * 1 = 1 Then
            ''Yapılan seçim ile
            'Akaryakıt
            If cmbtur.SelectedIndex = 0 Then
                cmbgrp.Items.Clear()
                cmbgrp.Items.Add("Tüm Gruplar")
                cmb_yukleakrgrp(cmbgrp)

                lblstoktip.Text = "0"
            End If
            'Emtia
        ElseIf lblstoktip.Text * 1 = 0 Then
            If cmbtur.SelectedIndex = 1 Then
                cmbgrp.Items.Clear()
                cmbgrp.Items.Add("Tüm Gruplar")
                cmb_yukleemtgrp(cmbgrp)

                lblstoktip.Text = "1"

                Try
                    ' Preselects the first real goods group after the catch-all entry; the Try
                    ' covers an empty goods group list, where index 1 does not exist.
                    cmbgrp.SelectedIndex = 1
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub

    Private Sub cmbgrp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbgrp.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            Me.btndevam.Focus()
        End If
    End Sub

    Private Sub btndevam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndevam.Click
        stokyukle()
        ilksecim()
    End Sub


    ''' <summary>
    ''' After a load, this starts editing at row 0. On an empty list it reports that instead and
    ''' clears the code, so btnekle refuses to continue.
    ''' </summary>
    Public Sub ilksecim()


        If lv1.Items.Count = 0 Then
            tl_mesaj.Text = "Liste Boş !"
            lblstkod.Text = ""
        Else
            lblsecili.Text = "0"
            seclabeldeki()
        End If
    End Sub


    ''' <summary>
    ''' Copies row lblsecili of lv1 into the edit boxes. It also fills the lblilk labels, which keep
    ''' the loaded values for btnekle's change check. Column layout: 0 code, 1 name, 2 sale 1, 3
    ''' sale 2, 4 purchase, 5 VAT.
    ''' </summary>
    Public Sub seclabeldeki()

        Try
            lv1.Items(CInt(lblsecili.Text * 1)).Selected = True
            lblstokad.Text = lv1.Items(CInt(lblsecili.Text * 1)).SubItems(1).Text

            lblstkod.Text = lv1.Items(CInt(lblsecili.Text * 1)).Text
            txtsat1.Text = lv1.Items(CInt(lblsecili.Text * 1)).SubItems(2).Text
            txtsat2.Text = lv1.Items(CInt(lblsecili.Text * 1)).SubItems(3).Text
            txtalis.Text = lv1.Items(CInt(lblsecili.Text * 1)).SubItems(4).Text
            txtkdv.Text = lv1.Items(CInt(lblsecili.Text * 1)).SubItems(5).Text

            lblilksat1.Text = lv1.Items(CInt(lblsecili.Text * 1)).SubItems(2).Text
            lblilksat2.Text = lv1.Items(CInt(lblsecili.Text * 1)).SubItems(3).Text
            lblilkkdv.Text = lv1.Items(CInt(lblsecili.Text * 1)).SubItems(5).Text


            Try
                txtsat1.Focus()
            Catch ex As Exception
            End Try
        Catch ex As Exception
            ' An index past the last row throws into here, so stepping beyond the end shows this
            ' message and wraps back to row 0.
            MsgBox("Liste sonu !")

            lblsecili.Text = "0"

            lv1.Items(CInt(lblsecili.Text * 1)).Selected = True
            lblstokad.Text = lv1.Items(CInt(lblsecili.Text * 1)).SubItems(1).Text

            lblstkod.Text = lv1.Items(CInt(lblsecili.Text * 1)).Text
            txtsat1.Text = lv1.Items(CInt(lblsecili.Text * 1)).SubItems(2).Text
            txtsat2.Text = lv1.Items(CInt(lblsecili.Text * 1)).SubItems(3).Text
            txtalis.Text = lv1.Items(CInt(lblsecili.Text * 1)).SubItems(4).Text
            txtkdv.Text = lv1.Items(CInt(lblsecili.Text * 1)).SubItems(5).Text


            lblilksat1.Text = lv1.Items(CInt(lblsecili.Text * 1)).SubItems(2).Text
            lblilksat2.Text = lv1.Items(CInt(lblsecili.Text * 1)).SubItems(3).Text
            lblilkkdv.Text = lv1.Items(CInt(lblsecili.Text * 1)).SubItems(5).Text


            Try
                txtsat1.Focus()
            Catch ex1 As Exception
            End Try

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds lv1 from the table of the chosen type. Clearing the list and zeroing ingCount
    ''' together keep ingCount equal to the index of each new row.
    ''' </summary>
    Public Sub stokyukle()

        lv1.Items.Clear()
        ingCount = 0

        ''Yapılan seçime göre fiyatları listele
        'Akaryakıt
        If cmbtur.SelectedIndex = 0 Then
            l_yukle_akaryakit()
            'Emtia
        ElseIf cmbtur.SelectedIndex = 1 Then
            l_yukle_emtia()
        End If

    End Sub

    Sub l_yukle_akaryakit()


        'tbl_akrstk satış1 ve satış2 ve alış fiyatları

        If cmbgrp.Text = "Tüm Gruplar" Then
            ' Fuel stock is filtered by the branch id shown on MDI1; the group condition is added
            ' only when a specific group is chosen.
            sqlex = "Select * From tbl_akrstk where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by stk_ad"
        Else
            sqlex = "Select * From tbl_akrstk where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and akr_grp = @grp order by stk_ad"
        End If


        Try
            cmd2 = New SqlClient.SqlCommand(sqlex, conS)
            ' The parameter is added in both cases, but only the filtered query refers to it.
            cmd2.Parameters.AddWithValue("@grp", cmbgrp.Text)

            dread2 = cmd2.ExecuteReader()
            Do While dread2.Read()
                ' Each row gets the code, then name, three prices, VAT and a change flag starting
                ' at "0", in the column order that seclabeldeki and btnkaydet read.
                lv1.Items.Add(dread2("stk_kod").ToString, 0)
                lv1.Items(ingCount).SubItems.Add(dread2("stk_ad").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("satisfiyat1").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("satisfiyat2").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("alisfiyat").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("aliskdv").ToString, "2", False))
                lv1.Items(ingCount).SubItems.Add("0")


                ingCount = ingCount + 1
            Loop

            dread2.Close()
            cmd2.Dispose()

            tl_mesaj.Text = lv1.Items.Count & " " & cmbtur.Text & " Stok Listelendi."

        Catch ex As Exception
            ' On failure the reader and command are still closed, so no open reader is left on
            ' conS for the next query.
            If dread2 IsNot Nothing Then dread2.Close()
            If cmd2 IsNot Nothing Then cmd2.Dispose()
            tl_mesaj.Text = ex.Message
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Sub l_yukle_emtia()

        'tbl_emtstk satış1 ve satış2 ve alış fiyatları

        If cmbgrp.Text = "Tüm Gruplar" Then
            ' Goods stock has no branch filter, unlike the fuel query.
            sqlex = "Select * From tbl_emtstk order by stk_ad"
        Else
            sqlex = "Select * From tbl_emtstk where emt_grp = @grp order by stk_ad"
        End If


        Try
            cmd2 = New SqlClient.SqlCommand(sqlex, conS)
            cmd2.Parameters.AddWithValue("@grp", cmbgrp.Text)

            dread2 = cmd2.ExecuteReader()
            Do While dread2.Read()
                lv1.Items.Add(dread2("stk_kod").ToString, 0)


                lv1.Items(ingCount).SubItems.Add(dread2("stk_ad").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("satisfiyat1").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("satisfiyat2").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("alisfiyat").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("aliskdv").ToString, "2", False))
                lv1.Items(ingCount).SubItems.Add("0")

                ingCount = ingCount + 1
            Loop

            dread2.Close()
            cmd2.Dispose()

            tl_mesaj.Text = lv1.Items.Count & " " & cmbtur.Text & " Stok Listelendi."

        Catch ex As Exception
            If dread2 IsNot Nothing Then dread2.Close()
            If cmd2 IsNot Nothing Then cmd2.Dispose()
            tl_mesaj.Text = ex.Message
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub


    ''' <summary>
    ''' Moves editing to the clicked row. secildimi leaves mm at 0 when the click selected nothing,
    ''' and the edit boxes then stay as they were.
    ''' </summary>
    Private Sub lv1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv1.Click

        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0

        secildimi()
        If mm = 0 Then Exit Sub

        seclabeldeki()
    End Sub

    ''' <summary>
    ''' Reads the first selected item. With no selection, SelectedItems(0) throws, and that is how
    ''' mm ends up 0. On success lblsecili becomes that row's index.
    ''' </summary>
    Public Sub secildimi()

        Try
            kk = lv1.SelectedItems(0).Text
            mm = 1

            lblsecili.Text = lv1.SelectedItems(0).Index
        Catch ex As Exception
            mm = 0
        End Try

    End Sub

    Private Sub txtsat1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsat1.KeyPress

        ' Enter moves to the next box. Any key other than a digit, Backspace or a comma is then
        ' swallowed, so only comma decimals can be typed; Enter is swallowed as well.
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            txtsat2.Focus()
        End If

        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> ChrW(Keys.Back) Then
                If Not (e.KeyChar = ",") Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub txtsat2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsat2.KeyPress
        ' Same filter as txtsat1. Enter skips to the VAT box, passing over the purchase box.
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            txtkdv.Focus()
        End If

        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> ChrW(Keys.Back) Then
                If Not (e.KeyChar = ",") Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub txtkdv_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkdv.KeyPress
        ' Enter lands on btnekle, so a row can be confirmed from the keyboard alone.
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            btnekle.Focus()
        End If

        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> ChrW(Keys.Back) Then
                If Not (e.KeyChar = ",") Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Adds the edited single item as a row already flagged "1", so btnkaydet will save it. Because
    ''' ingCount is reset to 0, the sub-items go onto item 0, which is the new row only when lv1 is
    ''' empty.
    ''' </summary>
    Public Sub ekleyiver2()


        'Ekle
        ingCount = 0
        lv1.Items.Add(lblstkod.Text, 0)
        lv1.Items(ingCount).SubItems.Add(lblstokad.Text)

        lv1.Items(ingCount).SubItems.Add(paraformat(txtsat1.Text, "3", False))
        lv1.Items(ingCount).SubItems.Add(paraformat(txtsat2.Text, "3", False))
        lv1.Items(ingCount).SubItems.Add(paraformat(txtalis.Text, "3", False))
        lv1.Items(ingCount).SubItems.Add(paraformat(txtkdv.Text, "2", False))

        lv1.Items(ingCount).SubItems.Add("1")


    End Sub

    Private Sub btnekle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnekle.Click
        ' An empty or "0" code means no row is loaded. Otherwise the boxes are validated, and the
        ' method either adds the single item (EMT) or writes the edit back into the current row
        ' and steps on.
        If lblstkod.Text = "" Or lblstkod.Text = "0" Then
            MsgBox("Stok Seçimi !", MsgBoxStyle.Exclamation)
        Else
            ''Sat1
            mm = rakamkontrol(txtsat1.Text, False)
            If mm = 0 Then
                MsgBox("Geçersiz Satış-1", MsgBoxStyle.Exclamation)

                Try
                    txtsat1.SelectAll()
                    txtsat1.Focus()
                Catch ex As Exception
                End Try


            Else
                ''Sat2
                mm = rakamkontrol(txtsat2.Text, False)
                If mm = 0 Then
                    MsgBox("Geçersiz Satış-2", MsgBoxStyle.Exclamation)

                    Try
                        txtsat2.SelectAll()
                        txtsat2.Focus()
                    Catch ex As Exception
                    End Try


                Else
                    ''Kdv
                    mm = rakamkontrol(txtkdv.Text, False)
                    If mm = 0 Then
                        ' An invalid VAT is not rejected; it is replaced by 0.
                        txtkdv.Text = "0"
                    End If

                    ' Blocks repeated clicks while the row is processed. Only the list branch
                    ' enables it again, so in EMT mode the item can be added once.
                    btnekle.Enabled = False

                    If lblnerden.Text = "EMT" Then
                        ekleyiver2()
                    Else

                        xfdegistimi = 0
                        ' Compares as numbers, not text. Example: under a comma-decimal culture, a
                        ' loaded sale 1 of "12,5" and a typed "12,50" count as equal, while "13"
                        ' sets the flag.
                        If lblilksat1.Text * 1 <> txtsat1.Text * 1 Then xfdegistimi = 1
                        If lblilksat2.Text * 1 <> txtsat2.Text * 1 Then xfdegistimi = 1
                        If lblilkkdv.Text * 1 <> txtkdv.Text * 1 Then xfdegistimi = 1


                        ' Sale prices and VAT are written back even when unchanged; only the flag
                        ' and the yellow background mark a real change.
                        lv1.Items(CInt(lblsecili.Text * 1)).SubItems(2).Text = txtsat1.Text
                        lv1.Items(CInt(lblsecili.Text * 1)).SubItems(3).Text = txtsat2.Text
                        lv1.Items(CInt(lblsecili.Text * 1)).SubItems(5).Text = txtkdv.Text

                        If xfdegistimi = 1 Then

                            lv1.Items(CInt(lblsecili.Text * 1)).SubItems(6).Text = "1"
                            lv1.Items(CInt(lblsecili.Text * 1)).BackColor = Color.LightYellow
                        End If

                        ' Advances to the next row; past the last row seclabeldeki wraps back to
                        ' row 0 with its end-of-list message.
                        lblsecili.Text = lblsecili.Text * 1 + 1
                        btnekle.Enabled = True

                        seclabeldeki()
                    End If
                End If


            End If
        End If
    End Sub

    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        ' Saves only rows whose column 6 flag is "1", and refuses when no row is flagged.
        If lv1.Items.Count = 0 Then Exit Sub
        xfdegisen = 0

        For k As Integer = 0 To lv1.Items.Count - 1
            If lv1.Items(k).SubItems(6).Text = "1" Then
                xfdegisen = xfdegisen + 1
            End If
        Next

        If xfdegisen = 0 Then
            MsgBox("Fiyatı Değişen Ürün Yok !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Disables selection and saving so the list cannot be reloaded or saved again during the
        ' run.
        GroupSet1.Enabled = False
        btnkaydet.Enabled = False

        ' The progress bar runs from 0 to Count - 1 over all rows, flagged or not; DoEvents lets
        ' it repaint before the loop.
        MDI1.PrgBar.Maximum = lv1.Items.Count
        Application.DoEvents()

        For i As Integer = 0 To lv1.Items.Count - 1

            MDI1.PrgBar.Value = i

            If lv1.Items(i).SubItems(6).Text = "1" Then
                If cmbtur.SelectedIndex = 0 Then
                    ' Passes the row's code, False, purchase, sale 1, sale 2 and VAT; the type
                    ' combo picks the fuel or the goods routine.
                    push_akrstok_fiyat(lv1.Items(i).Text, False, _
                                       lv1.Items(i).SubItems(4).Text, _
                                       lv1.Items(i).SubItems(2).Text, _
                                       lv1.Items(i).SubItems(3).Text, _
                                       lv1.Items(i).SubItems(5).Text, _
                                       "0", "0", "0")
                Else
                    push_emtstok_fiyat(lv1.Items(i).Text, False, _
                                       lv1.Items(i).SubItems(4).Text, _
                                       lv1.Items(i).SubItems(2).Text, _
                                       lv1.Items(i).SubItems(3).Text, _
                                       lv1.Items(i).SubItems(5).Text, _
                                       "0")
                End If

            End If
        Next


        tl_mesaj.Text = "Kayıt Başarılı !"

        ' Single-item mode reports success, refreshes the goods list form if it is open, and
        ' closes. In list mode the form stays open with saving disabled.
        If lblnerden.Text = "EMT" Then

            MsgBox("Değişiklik Başarılı !")

            If frm_emtliste.Visible = True Then
                frm_emtliste.listeyukle()
            End If
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Left empty; type changes are handled in cmbtur_LostFocus.
    ''' </summary>
    Private Sub cmbtur_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbtur.SelectedIndexChanged

    End Sub

End Class
