''' <summary>
''' Lets a user view, add and delete income and expense entries for one shift, then hand the shift's
''' totals back when the form closes. Another form calls belirle with the shift id, its ada value,
''' status and date. belirle loads the stored entries into lv1 through ggislemdoldur and totals them
''' with listehesapla. New entries go through satirekle, which saves the entry and appends a row.
''' lbltip holds the current mode, "GDR" for expense or "GLR" for income, and btnswitch toggles it.
''' kapanisislem pushes the totals and refreshes frm_povardislem. Every lv1 row shares one column
''' layout: amount at 6, type at 7, time at 8 and a flag at 9.
''' </summary>
Public Class frm_povardgelgit
#Region "Değişken Alanı"

    ''' <summary>
    ''' Index of the next row while ggislemdoldur fills lv1; it is a Decimal, so CInt is used for
    ''' indexing.
    ''' </summary>
    Dim ingCount As Decimal
    ''' <summary>
    ''' The totals are kept as strings and turned into numbers by multiplying by 1 when summed.
    ''' </summary>
    Dim topgider, topgelir, ageislemtur, islemturux As String
    ''' <summary>
    ''' Set when loading fails; kapanisislem then skips pushing totals, because the cleared list
    ''' would otherwise send zero totals for the shift.
    ''' </summary>
    Dim yuklemehata As Boolean

#End Region


    Private Sub frm_povardgelgit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Width = 1080
        Me.Height = 692
    End Sub

    Private Sub btnkapat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles btnkapat.KeyPress
        ' Esc on the close button closes the form directly, without kapanisislem, so no totals are
        ' pushed.
        If e.KeyChar = Chr(27) Then e.Handled = True : Me.Close()
    End Sub

    ''' <summary>
    ''' The labels must be filled first, because ggislemdoldur builds its key from lblada and
    ''' lblvrdid.
    ''' </summary>
    Public Sub belirle(ByVal vrd_id As String, ByVal ada_ As String, ByVal vrddurum_ As String, ByVal acl_tarih As String)

        lblvrdid.Text = vrd_id
        lblada.Text = ada_
        lblvrddurum.Text = vrddurum_
        lblvrdtarih.Text = acl_tarih

        ggislemdoldur()
        ' With no rows this guard skips listehesapla, so the total labels keep whatever they held
        ' before.
        If lv1.Items.Count > 0 Then listehesapla()

        lbltip.Text = "GDR"
        cmbgg.Items.Clear()
        Me.Text = "Vardiya Gider Girişi"

        Dim acil As String

        cmb_ggyukle_gider(cmbgg)
        cmb_yuklevrdPersonel(cmbpers, lblvrdid.Text)

        ' Needs a non-empty status. Only a status starting with "A" opens input; any other first
        ' letter locks the input group and the context menu.
        acil = vrddurum_.Substring(0, 1)
        If acil = "A" Then
            Panel4.BackColor = Color.Green
            GroupIS.Enabled = True
            Try : cmbpers.Focus() : Catch : End Try

        Else
            Panel4.BackColor = Color.Red
            GroupIS.Enabled = False
            cmkaismenu.Enabled = False
        End If

    End Sub
    Public Sub ggislemdoldur()
        lv1.Items.Clear()
        ingCount = 0
        yuklemehata = False

        ' The branch id is coerced to an integer from MDI1.lb_sube. pvradaid is ada followed by
        ' the shift id, so ada "A1" and id "25" give "A125".
        sqlex = "SELECT *  From tbl_pvrdggk where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and pvradaid = @pvradaid order by prskod,islemtur"

        topgider = "0"
        topgelir = "0"

        Try


            cmd2 = New SqlClient.SqlCommand(sqlex, conS)
            cmd2.Parameters.AddWithValue("@pvradaid", lblada.Text & lblvrdid.Text)
            dread2 = cmd2.ExecuteReader

            While dread2.Read

                ageislemtur = dread2.Item("islemtur").ToString
                ' Rows of any other type are skipped without advancing ingCount, so ingCount
                ' always matches the index of the next added row.
                If ageislemtur = "Gelir Girişi" Or ageislemtur = "Gider Girişi" Then
                    lv1.Items.Add(dread2.Item("prskod").ToString, 0)
                    lv1.Items(CInt(ingCount)).SubItems.Add(dread2.Item("prsad").ToString)
                    lv1.Items(CInt(ingCount)).SubItems.Add(dread2.Item("ggkod").ToString)
                    lv1.Items(CInt(ingCount)).SubItems.Add(dread2.Item("ggad").ToString)
                    lv1.Items(CInt(ingCount)).SubItems.Add(dread2.Item("aciklama").ToString)
                    lv1.Items(CInt(ingCount)).SubItems.Add(dread2.Item("belgeno").ToString)
                    lv1.Items(CInt(ingCount)).SubItems.Add(paraformat(dread2.Item("tutar").ToString, "2", True))

                    lv1.Items(CInt(ingCount)).SubItems.Add(dread2.Item("islemtur").ToString)
                    lv1.Items(CInt(ingCount)).SubItems.Add(dread2.Item("guncelsaat").ToString)
                    ' Column 9 flag: vggkbilgileri_kaydet re-saves only rows marked "Y", so loaded
                    ' rows are not sent again.
                    lv1.Items(CInt(ingCount)).SubItems.Add("E")

                    'satır renklendirme
                    If ageislemtur = "Gider Girişi" Then
                        lv1.Items(CInt(ingCount)).BackColor = Color.LavenderBlush
                    End If

                    ingCount += 1
                End If

            End While

            dread2.Close()
            cmd2.Dispose()

        Catch ex As Exception
            ' On failure the list is emptied and the flag is set, so the count message below is
            ' not shown.
            yuklemehata = True
            lv1.Items.Clear()
            tl_mesaj.Text = "İşlemler Yüklenemedi !"
            MsgBox("İşlemler Yüklenemedi !" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation)
            dread2.Close()
            cmd2.Dispose()
        End Try
        If Not yuklemehata Then tl_mesaj.Text = CStr(lv1.Items.Count) & " İşlem Listelendi."

    End Sub
    ''' <summary>
    ''' Sums column 6 into income or expense according to the type text in column 7. For example,
    ''' income 100, expense 40 and income 25 give topgelir 125 and topgider 40.
    ''' </summary>
    Public Sub listehesapla()
        If lv1.Items.Count = 0 Then
            lbltopgelir.Text = "0"
            lbltopgider.Text = "0"
            Exit Sub
        End If

        topgelir = "0"
        topgider = "0"

        For sa As Integer = 0 To lv1.Items.Count - 1

            If lv1.Items(sa).SubItems(7).Text = "Gelir Girişi" Then
                ' The string total and the cell text are coerced to numbers by the
                ' multiplications, and the sum is stored back as a string.
                topgelir = topgelir * 1 + lv1.Items(sa).SubItems(6).Text * 1
            ElseIf lv1.Items(sa).SubItems(7).Text = "Gider Girişi" Then
                topgider = topgider * 1 + lv1.Items(sa).SubItems(6).Text * 1
            End If

        Next

        lbltopgelir.Text = paraformat(topgelir, "2", True)
        lbltopgider.Text = paraformat(topgider, "2", True)

    End Sub

    Private Sub cmbpers_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbpers.KeyPress
        ' Enter moves focus along cmbpers, cmbgg, txtaciklama, txtbelgeno and txttutar; in
        ' txttutar it saves the entry.
        If e.KeyChar = Chr(13) Then e.Handled = True : cmbgg.Focus()
    End Sub
    Private Sub cmbgg_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbgg.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtaciklama.Focus()
    End Sub
    Private Sub txtaciklama_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtaciklama.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txtbelgeno.Focus()
    End Sub
    Private Sub txtbelgeno_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbelgeno.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : txttutar.Focus()
    End Sub
    Private Sub txttutar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttutar.KeyPress
        If e.KeyChar = Chr(13) Then e.Handled = True : satirekle()

        ' Only digits, backspace and comma reach the box. Enter is also swallowed here after
        ' saving. Pasted text skips this filter, which is why satirekle checks the amount again.
        If Not Char.IsDigit(e.KeyChar) Then

            If e.KeyChar <> Chr(8) Then

                If e.KeyChar <> ","c Then
                    e.Handled = True
                End If

            End If

        End If

    End Sub
    Private Sub btnekle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnekle.Click
        satirekle()

    End Sub
    Public Sub satirekle()
        ' btnekle is disabled while a save runs, so a second Enter or click arriving through this
        ' path returns at once.
        If Not btnekle.Enabled Then Exit Sub

        ' lblggkod is filled by bilgial_ggk when cmbgg loses focus. A failed lookup leaves "0",
        ' whose length of 1 is rejected here.
        If Len(lblggkod.Text) < 2 Or cmbgg.Text = "" Then
            MsgBox("G.G.Kartı Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        txtaciklama.Text = Trim(txtaciklama.Text)

        txtbelgeno.Text = Trim(txtbelgeno.Text)
        If txtbelgeno.Text = "" Then
            ' A blank document number is replaced by one from belgenoolustur.
            txtbelgeno.Text = belgenoolustur()
        End If

        ' When rakamkontrol returns 0, the text becomes "0" so the zero check below rejects it.
        mm = rakamkontrol(txttutar.Text, False)
        If mm = 0 Then txttutar.Text = "0"

        If txttutar.Text * 1 = 0 Then
            MsgBox("Geçersiz Tutar !", MsgBoxStyle.Exclamation) : Exit Sub
        End If

        lblprskod.Text = get_PRSkod_addan(cmbpers.Text)

        If lbltip.Text = "GDR" Then
            islemturux = "Gider Girişi"
            If txtaciklama.Text = "" Then txtaciklama.Text = "Gider Girişi (Vrd)"
        Else
            islemturux = "Gelir Girişi"
            If txtaciklama.Text = "" Then txtaciklama.Text = "Gelir Girişi (Vrd)"
        End If

        btnekle.Enabled = False

        ' The timestamp is the first 16 characters of Now.ToString, which depend on the current
        ' culture's date format. The same text is shown in column 8.
        save_vrd_ggk(lblvrdid.Text, lblada.Text, lblprskod.Text, cmbpers.Text, lblggkod.Text, cmbgg.Text, txtaciklama.Text, txtbelgeno.Text, txttutar.Text, islemturux, Now.ToString.Substring(0, 16))
        ' A zero in int_gghrkkayit1 means the save failed. The button is re-enabled and the inputs
        ' are kept, so the user can retry.
        If int_gghrkkayit1 = 0 Then
            btnekle.Enabled = True
            MsgBox("Kayıt Başarısız !" & vbCrLf & MDI1.lblerr.Text, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The row uses the same column order as ggislemdoldur, so listehesapla and secsatsil read
        ' it the same way.
        lv1.Items.Add(lblprskod.Text, 0)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(cmbpers.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(lblggkod.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(cmbgg.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtaciklama.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(txtbelgeno.Text)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(paraformat(txttutar.Text * 1, "2", True))
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(islemturux)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add(Now.ToString.Substring(0, 16))
        lv1.Items(lv1.Items.Count - 1).SubItems.Add("E")
        Application.DoEvents()

        listehesapla()

        Try

            ' The staff selection is kept, so several entries can be made for the same person in a
            ' row.
            lblgggrp.Text = ""
            txtaciklama.Text = ""
            txtbelgeno.Text = ""
            txttutar.Text = ""
            lblggbakiye.Text = "0"
            lblggkod.Text = ""
            lblgggrp.Text = ""
            btnekle.Enabled = True

            cmbgg.Focus()

        Catch : End Try

    End Sub
    ''' <summary>
    ''' Looks up the card by its name. When no card matches, reading a column throws, and the catch
    ''' sets code "0", balance "0" and group "?".
    ''' </summary>
    Public Sub bilgial_ggk()

        Try

            cmd2S = New SqlClient.SqlCommand("Select * From tbl_ggmst where gg_ad = @gg_ad", conS)
            cmd2S.Parameters.AddWithValue("@gg_ad", cmbgg.Text)
            dread2S = cmd2S.ExecuteReader

            dread2S.Read()

            lblggkod.Text = dread2S.Item("gg_kod").ToString
            lblggbakiye.Text = paraformat(dread2S.Item("ggbakiye").ToString, "2", True)
            lblgggrp.Text = dread2S.Item("gg_grp").ToString
            dread2S.Close()
            cmd2S.Dispose()

        Catch ex As Exception
            lblggkod.Text = "0"
            lblggbakiye.Text = "0"
            lblgggrp.Text = "?"
            dread2S.Close()
            cmd2S.Dispose()

        End Try

        tl_mesaj.Text = cmbgg.Text
        ' The card name is cut to 20 characters before the balance is appended to the status text.
        If Len(tl_mesaj.Text) > 20 Then tl_mesaj.Text = tl_mesaj.Text.Substring(0, 20)
        tl_mesaj.Text = tl_mesaj.Text & ".. Bakiye : " & lblggbakiye.Text & " TL"

    End Sub
    Private Sub cmbgg_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbgg.LostFocus
        If cmbgg.Text <> "" Then
            bilgial_ggk()
        End If
    End Sub
    Private Sub lv1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv1.DoubleClick
        secsatsil()
    End Sub
    Private Sub lv1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lv1.KeyPress
        If e.KeyChar = Chr(27) Then e.Handled = True : Me.Close()

    End Sub
    ''' <summary>
    ''' Switching the mode reloads cmbgg with either expense or income cards, so the card list
    ''' always matches lbltip.
    ''' </summary>
    Private Sub btnswitch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnswitch.Click

        If lbltip.Text = "GDR" Then

            lbltip.Text = "GLR"
            cmbgg.Items.Clear()
            cmb_ggyukle_gelir(cmbgg)
            btnswitch.Text = "Gider Girişi"
            Me.Text = "Vardiya Gelir Girişi"

        ElseIf lbltip.Text = "GLR" Then

            lbltip.Text = "GDR"
            cmbgg.Items.Clear()
            cmb_ggyukle_gider(cmbgg)
            btnswitch.Text = "Gelir Girişi"
            Me.Text = "Vardiya Gider Girişi"

        End If

        Try : cmbpers.Focus() : Catch : End Try

    End Sub
    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        kapanisislem()
    End Sub
    Private Sub cmm_kaykapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_kaykapat.Click
        kapanisislem()
    End Sub
    ''' <summary>
    ''' Acts only for an open shift whose entries loaded without error. It pushes the label totals
    ''' under ada plus shift id, or zeros when the list is empty, and then refreshes frm_povardislem
    ''' if it is showing.
    ''' </summary>
    Sub kapanisislem()
        If lblvrddurum.Text.Substring(0, 1) = "A" AndAlso Not yuklemehata Then

            If lv1.Items.Count > 0 Then

                push_vrd_gelgider(lblada.Text & lblvrdid.Text, lbltopgelir.Text, lbltopgider.Text)

            ElseIf lv1.Items.Count = 0 Then

                push_vrd_gelgider(lblada.Text & lblvrdid.Text, "0", "0")

            End If

            If frm_povardislem.Visible = True Then frm_povardislem.belirle(lblvrdid.Text, lblada.Text)

        End If

        Me.Close()

    End Sub
    ''' <summary>
    ''' Saves only rows flagged "Y", passing the row's own time from column 8. The progress value
    ''' runs from 0 to Count-1.
    ''' </summary>
    Sub vggkbilgileri_kaydet()
        If lv1.Items.Count = 0 Then Exit Sub

        tbar1.Maximum = lv1.Items.Count
        Dim is1 As ListViewItem

        For aaa As Integer = 0 To lv1.Items.Count - 1
            tbar1.Value = aaa

            is1 = lv1.Items.Item(aaa)
            If is1.SubItems(9).Text = "Y" Then
                save_vrd_ggk(lblvrdid.Text, lblada.Text, is1.Text, is1.SubItems(1).Text, is1.SubItems(2).Text, is1.SubItems(3).Text, is1.SubItems(4).Text, is1.SubItems(5).Text, is1.SubItems(6).Text, is1.SubItems(7).Text, is1.SubItems(8).Text)
            End If
            is1 = Nothing
        Next

    End Sub

    Private Sub cmsecsatsil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsecsatsil.Click
        secsatsil()
    End Sub
    ''' <summary>
    ''' Only a status starting with "K" blocks deletion here, whereas belirle locks input for any
    ''' status not starting with "A".
    ''' </summary>
    Sub secsatsil()

        If lv1.Items.Count = 0 Then Exit Sub

        If lblvrddurum.Text.Substring(0, 1) = "K" Then
            MsgBox("Vardiya Kapalı !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        mm = 0
        satsecildimi()
        If mm = 0 Then Exit Sub

        ans = MsgBox("Giriş Silinsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
        If ans = vbNo Then Exit Sub

        ' The delete is keyed on ada plus shift id, staff code, card code, type and document
        ' number. After it, the row is removed and the totals are recalculated.
        delete_pv_GGK_giris(lblada.Text & lblvrdid.Text, lv1.SelectedItems(0).Text, lv1.SelectedItems(0).SubItems(2).Text, lv1.SelectedItems(0).SubItems(7).Text, lv1.SelectedItems(0).SubItems(5).Text)

        lv1.Items.Remove(lv1.SelectedItems(0))
        listehesapla()

    End Sub
    ''' <summary>
    ''' SelectedItems(0) throws when nothing is selected; the shared mm becomes 1 or 0 for the
    ''' caller.
    ''' </summary>
    Sub satsecildimi()
        Try
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

    Private Sub lv1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv1.SelectedIndexChanged

    End Sub
End Class
