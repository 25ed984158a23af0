' Searches tbl_chmst by name as the user types, lists the matches in lv1, and writes the chosen
' record's code and name into whichever calling form the tag in lblnerden names. A caller sets
' that tag through belirle; secildicari then routes the pick and closes this form. A hidden
' GroupEKLE panel adds a new record instead. Leaving cmbgrp loads the class list and group
' defaults, and leaving cmbsnf loads class details. btnkaydet then validates and saves, and
' returns the new record through the same secildicari path. Queries run on the shared conS
' connection through the shared cmd2/dread2 and cmd2S/dread2S variables, and each method closes
' its reader on both the normal and the exception path.
Imports System.Data.SqlClient
Public Class frm_aracari
    ''' <summary>
    ''' part1 and orde1 hold SQL fragments that aramayap joins into the query text; only the search
    ''' term goes in as a parameter.
    ''' </summary>
    Dim part1, orde1 As String
    ''' <summary>
    ''' Receives the result of get_chkod_addan in btnkaydet; a value longer than one character means
    ''' the name is already taken.
    ''' </summary>
    Dim gelenkod As String
    ''' <summary>
    ''' Index of the next row added in aramayap, used to reach that row's SubItems; reset to 0
    ''' together with lv1.Items.Clear so the two stay in step.
    ''' </summary>
    Dim imgcount As Integer
    ''' <summary>
    ''' Sets a fixed size, lays GroupEKLE over GroupBox1's left edge and width but keeps it hidden
    ''' until btnekle, and fills cmbgrp.
    ''' </summary>
    Private Sub frm_aracari_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.Width = 608
        Me.Height = 400
        GroupEKLE.Left = GroupBox1.Left
        GroupEKLE.Width = GroupBox1.Width
        GroupEKLE.Height = 282
        GroupEKLE.Visible = False
        cmb_yuklechkgrp(cmbgrp)
    End Sub

    ''' <summary>
    ''' Stores the caller's tag, which secildicari compares against fixed strings such as "PVRSYE";
    ''' focus errors are swallowed so a call made before the form is shown still works.
    ''' </summary>
    Sub belirle(ByVal brden_ As String)
        lblnerden.Text = brden_
        Try
            txtne.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtne_GotFocus(sender As Object, e As System.EventArgs) Handles txtne.GotFocus
        txtne.BackColor = Color.LightYellow
    End Sub

    ''' <summary>
    ''' Enter moves into the list with the first row selected, so a second Enter in lv1_KeyPress
    ''' picks it; Esc closes without picking.
    ''' </summary>
    Private Sub txtne_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtne.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            Try
                If lv1.Items.Count > 0 Then lv1.Items(0).Selected = True
            Catch ex As Exception

            End Try
            lv1.Focus()
        ElseIf e.KeyChar = ChrW(27) Then
            Me.Close()
        End If
    End Sub

    Private Sub txtne_LostFocus(sender As Object, e As System.EventArgs) Handles txtne.LostFocus
        txtne.BackColor = Color.White
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        xmesaj(Me.Text, "Kapatıldı", False)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Searches only from the third character: "ab" runs nothing, "abc" runs a query; shortening
    ''' the text below three leaves the previous results listed.
    ''' </summary>
    Private Sub txtne_TextChanged(sender As Object, e As System.EventArgs) Handles txtne.TextChanged
        If Len(txtne.Text) > 2 Then aramayap()
    End Sub

    ''' <summary>
    ''' Wraps the text in % on both sides, so "ker" matches any name containing "ker", sorted by
    ''' ch_ad. Each row gets ch_kod as the item text with image 0, then ch_ad, ch_grp and bakiyech;
    ''' the pick handlers read the name as SubItems(1), so this column order must stay.
    ''' </summary>
    Sub aramayap()
        lv1.Items.Clear()
        imgcount = 0
        part1 = "Select ch_kod,ch_ad,ch_grp,bakiyech From tbl_chmst where ch_ad like "
        orde1 = "ch_ad"
        cmd2 = New SqlCommand(part1 & " @ara order by " & orde1, conS)
        cmd2.Parameters.AddWithValue("@ara", "%" & txtne.Text & "%")
        Try
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read
                lv1.Items.Add(dread2("ch_kod").ToString, 0)
                lv1.Items.Item(imgcount).SubItems.Add(dread2("ch_ad").ToString)
                lv1.Items.Item(imgcount).SubItems.Add(dread2("ch_grp").ToString)
                lv1.Items.Item(imgcount).SubItems.Add(paraformat(dread2("bakiyech").ToString, "2", True))
                imgcount = imgcount + 1
            Loop
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            dread2.Close()
            cmd2.Dispose()
            Exit Sub
        End Try
        tlme.Text = (lv1.Items.Count) & " Kayıt Listelendi.."
    End Sub

    Private Sub lv1_DoubleClick(sender As Object, e As System.EventArgs) Handles lv1.DoubleClick
        If lv1.Items.Count = 0 Then Exit Sub
        ' mm is shared with casecildimi and is 1 only when a row is selected.
        mm = 0
        casecildimi()
        If mm = 0 Then Exit Sub
        secildicari(lv1.SelectedItems(0).Text, lv1.SelectedItems(0).SubItems(1).Text)
    End Sub

    ''' <summary>
    ''' Writes kod_ and ad_ into the controls of the form named by the tag, then focuses that form's
    ''' field. A tag with no branch writes nothing, but the form still closes. btnkaydet also calls
    ''' this after a save, so a new record reaches the caller the same way as a searched one.
    ''' </summary>
    Sub secildicari(ByVal kod_ As String, ByVal ad_ As String)
        If Me.lblnerden.Text = "PVRSYE" Then
            frm_povardveresiye.cmbch.Text = ad_
            frm_povardveresiye.lblchkod.Text = kod_
            Try
                frm_povardveresiye.cmbch.Focus()
            Catch ex As Exception

            End Try
        ElseIf Me.lblnerden.Text = "KSAISL" Then
            frm_kasaislem.cmbkart.Text = ad_
            frm_kasaislem.lblkod1.Text = kod_
            Try
                frm_kasaislem.cmbkart.Focus()
            Catch ex As Exception

            End Try
        ElseIf Me.lblnerden.Text = "PVRKKTH" Then
            frm_povardkkt.cmbch.Text = ad_
            frm_povardkkt.lblchkod1.Text = kod_
            Try
                frm_povardkkt.cmbch.Focus()
            Catch ex As Exception

            End Try
        ElseIf Me.lblnerden.Text = "CHYFYTX" Then
            ' For CHYFYTX only the name is passed; no code label is filled.
            frm_chyenifiyat.cmbch.Text = ad_
            Try
                frm_chyenifiyat.cmbch.Focus()
            Catch ex As Exception

            End Try
        ElseIf Me.lblnerden.Text = "PVRNTAH" Then
            frm_povanakittah.cmbch.Text = ad_
            frm_povanakittah.lblchkod1.Text = kod_
            Try
                frm_povanakittah.cmbch.Focus()
            Catch ex As Exception

            End Try
        ElseIf Me.lblnerden.Text = "CHFISB1" Then
            frm_chborcfisi.cmbch.Text = ad_
            frm_chborcfisi.lblchkod.Text = kod_
            Try
                frm_chborcfisi.cmbch.Focus()
            Catch ex As Exception

            End Try
        ElseIf Me.lblnerden.Text = "BNKISLM" Then
            frm_bnkislem.cmbkart.Text = ad_
            frm_bnkislem.lblkod.Text = kod_
            Try
                frm_bnkislem.cmbkart.Focus()
            Catch ex As Exception

            End Try

        ElseIf Me.lblnerden.Text = "CMAHSP1" Then

            ' CMAHSP1 and CMAHSP2 both target frm_chmahsup, filling slot 1 and slot 2, so one
            ' search form serves both fields.
            frm_chmahsup.cmbkart1.Text = ad_
            frm_chmahsup.lblkod1.Text = kod_
            Try
                frm_chmahsup.cmbkart1.Focus()
            Catch ex As Exception

            End Try
        ElseIf Me.lblnerden.Text = "CSNGRS" Then
            frm_cksntyeni.cmbch.Text = ad_
            frm_cksntyeni.lblchkod.Text = kod_
            Try
                frm_cksntyeni.cmbch.Focus()
            Catch ex As Exception

            End Try
        ElseIf Me.lblnerden.Text = "CMAHSP2" Then
            frm_chmahsup.cmbkart2.Text = ad_
            frm_chmahsup.lblkod2.Text = kod_
            Try
                frm_chmahsup.cmbkart2.Focus()
            Catch ex As Exception

            End Try

        ElseIf Me.lblnerden.Text = "CHFISB2" Then
            ' Unlike the other branches, this adds the name to the combo's Items before setting
            ' Text, so each pick adds another entry.
            frm_chborcfisi.cmbkarsikart.Items.Add(ad_)
            frm_chborcfisi.cmbkarsikart.Text = ad_
            frm_chborcfisi.lblkarsikartkod.Text = kod_
            Try
                frm_chborcfisi.cmbkarsikart.Focus()
            Catch ex As Exception

            End Try
        ElseIf Me.lblnerden.Text = "PVNODE" Then
            frm_povanakitode.cmbch.Text = ad_
            frm_povanakitode.lblchkod1.Text = kod_
            Try
                frm_povanakitode.cmbch.Focus()
            Catch ex As Exception

            End Try
        ElseIf Me.lblnerden.Text = "FATALAKR" Then
            ' FATALAKR and FATSAT only set values and do not move focus.
            frm_fatal_akr.cmbch.Text = ad_
            frm_fatal_akr.lblchkod.Text = kod_
        ElseIf Me.lblnerden.Text = "FFKON" Then
            frm_chfisfat_kontrol.lblchkod.Text = kod_
            frm_chfisfat_kontrol.lblchad.Text = ad_
            Try
                frm_chfisfat_kontrol.btnlistele.Focus()
            Catch ex As Exception

            End Try
        ElseIf Me.lblnerden.Text = "FATSAT" Then
            frm_fatsat_std.cmbch.Text = ad_
            frm_fatsat_std.lblchkod.Text = kod_
        End If
        ' Runs for every tag, matched or not.
        Me.Close()
    End Sub

    ''' <summary>
    ''' SelectedItems(0) throws when nothing is selected; the catch turns that into mm = 0, and on
    ''' success kk receives the selected code.
    ''' </summary>
    Sub casecildimi()
        Try
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the list works like a double-click.
    ''' </summary>
    Private Sub lv1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles lv1.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            mm = 0
            casecildimi()
            If mm = 0 Then Exit Sub
            secildicari(lv1.SelectedItems(0).Text, lv1.SelectedItems(0).SubItems(1).Text)
        End If
    End Sub

    Private Sub lv1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles lv1.SelectedIndexChanged
    End Sub

    Private Sub btnekle_Click(sender As System.Object, e As System.EventArgs) Handles btnekle.Click
        GroupEKLE.Visible = True
        Try
            cmbgrp.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Esc here closes the whole form, not just the add panel.
    ''' </summary>
    Private Sub cmbgrp_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbgrp.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            cmbsnf.Focus()
        ElseIf e.KeyChar = ChrW(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' With a group chosen, reloads the class list for that group and reads the group defaults. It
    ''' proposes a code from get_otokod("CHK") only when txtkod is empty, so a typed code is kept.
    ''' </summary>
    Private Sub cmbgrp_LostFocus(sender As Object, e As System.EventArgs) Handles cmbgrp.LostFocus
        If cmbgrp.Text <> "" Then
            cmbsnf.Items.Clear()
            cmb_yuklechksnf(cmbsnf, cmbgrp.Text)
            grupbilgioku()
            If txtkod.Text = "" Then txtkod.Text = get_otokod("CHK")
        End If
    End Sub

    ''' <summary>
    ''' Reads the first tbl_chgrp row for the group; "* 1" converts each text value to a number
    ''' before paraformat. The labels filled here are passed straight to save_chmst. Any exception,
    ''' including a missing row, sets fallbacks: 21 for both vade labels and 0 for the rest.
    ''' </summary>
    Sub grupbilgioku()
        Try
            cmd2S = New SqlCommand("Select * From tbl_chgrp where ch_grp = @grp", conS)
            cmd2S.Parameters.AddWithValue("@grp", cmbgrp.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            lblvade_vfis.Text = dread2S("vfisvade").ToString * 1
            lblvade_fat.Text = dread2S("ftravade").ToString * 1
            lblisk_vfis.Text = paraformat(dread2S("vfisiskyz").ToString * 1, "2", False)
            lblisk_fat.Text = paraformat(dread2S("ftraiskyz").ToString * 1, "2", False)
            lbllmt_vgenel.Text = paraformat(dread2S("vfislimit").ToString * 1, "2", True)
            lbllmt_dgenel.Text = paraformat(dread2S("chlimit").ToString * 1, "2", True)
            lbllmt_vislem.Text = paraformat(dread2S("tkvfslmt").ToString * 1, "2", True)
            lbllmt_dislem.Text = paraformat(dread2S("tkchmlmt").ToString * 1, "2", True)
            lblgrpint.Text = dread2S("grpint").ToString
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblvade_vfis.Text = "21"
            lblvade_fat.Text = "21"
            lblisk_vfis.Text = "0"
            lblisk_fat.Text = "0"
            lbllmt_vgenel.Text = "0"
            lbllmt_dgenel.Text = "0"
            lbllmt_vislem.Text = "0"
            lbllmt_dislem.Text = "0"
            lblgrpint.Text = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Enter moves through the fields in order: cmbgrp, cmbsnf, txtkod, txtotokod, txtad, then
    ''' btnkaydet.
    ''' </summary>
    Private Sub cmbsnf_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbsnf.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            txtkod.Focus()
        End If
    End Sub

    Private Sub txtkod_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtkod.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            txtotokod.Focus()
        End If
    End Sub

    Private Sub txtotokod_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtotokod.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            txtad.Focus()
        End If
    End Sub

    Private Sub txtad_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtad.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            btnkaydet.Focus()
        End If
    End Sub

    Private Sub cmbsnf_LostFocus(sender As Object, e As System.EventArgs) Handles cmbsnf.LostFocus
        ' Class details depend on both the group and the class, so both must be filled.
        If cmbgrp.Text <> "" And cmbsnf.Text <> "" Then
            snfbilgioku()
        End If
    End Sub

    ''' <summary>
    ''' Fills district, province and snfint from tbl_chsnf; if no row is found, they fall back to
    ''' "-", "-" and "0".
    ''' </summary>
    Sub snfbilgioku()
        Try
            cmd2S = New SqlCommand("Select * From tbl_chsnf where ch_grp = @grp and ch_snf = @snf", conS)
            cmd2S.Parameters.AddWithValue("@grp", cmbgrp.Text)
            cmd2S.Parameters.AddWithValue("@snf", cmbsnf.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            lblilce.Text = dread2S("ilce").ToString
            lblill.Text = dread2S("il").ToString
            lblsnfint.Text = dread2S("snfint").ToString
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblilce.Text = "-"
            lblill.Text = "-"
            lblsnfint.Text = "0"
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

    Private Sub btnkaydet_Click(sender As System.Object, e As System.EventArgs) Handles btnkaydet.Click

        ' Checks run in order: group and class, then the code, then the name, each trimmed first.
        If cmbgrp.Text = "" Or cmbsnf.Text = "" Then MsgBox("Grup veya Sınıf Seçimi !", MsgBoxStyle.Exclamation) : Exit Sub
        txtkod.Text = Trim(txtkod.Text)
        txtotokod.Text = Trim(txtotokod.Text)
        txtad.Text = Trim(txtad.Text)
        ' After trimming, "A" is rejected and "AB" is accepted; the name below follows the same
        ' rule.
        If Len(txtkod.Text) < 2 Then MsgBox("Geçerli Bir Kod Yazınız !", MsgBoxStyle.Exclamation) : Exit Sub
        If txtotokod.Text = "" Then
            ' An empty second code is saved as "0".
            txtotokod.Text = "0"
        End If
        If Len(txtad.Text) < 2 Then MsgBox("Geçerli Bir Ad-Ünvan Yazınız !", MsgBoxStyle.Exclamation) : Exit Sub
        ' Disabled so repeated clicks cannot save twice; each failure path enables it again.
        btnkaydet.Enabled = False

        gelenkod = get_chkod_addan(txtad.Text)
        ' An empty or one-character result counts as "name not yet used".
        If Len(gelenkod) > 1 Then
            MsgBox("Bu C/H Adı daha önce kullanılmış !", MsgBoxStyle.Exclamation)
            btnkaydet.Enabled = True
            Exit Sub
        End If

        ' Uses the defaults loaded by grupbilgioku and snfbilgioku. lblgrpint and lblsnfint are
        ' multiplied and passed through CInt, and their fallback "0" keeps them convertible when a
        ' read failed.
        save_chmst(cmbgrp.Text, cmbsnf.Text, txtkod.Text, txtotokod.Text, txtad.Text, "0", "0", lblvade_vfis.Text, lblvade_fat.Text, lblisk_vfis.Text, lblisk_fat.Text, lbllmt_vgenel.Text, lbllmt_dgenel.Text, "-", lbllmt_vislem.Text, lbllmt_dislem.Text, "0", "1", "0", 0, 1, 0, 0, 0, CInt(lblgrpint.Text * 1), CInt(lblsnfint.Text * 1), "-", lblilce.Text, lblill.Text, "0", "0", "0", "0", "@", "-", "0", "-", "0", "0", Application.StartupPath & "\ATI\IMG\Ryok.Jpg", "0")

        ' int_chkkayit1 is read as the save result; 0 means the save failed and the form stays
        ' open.
        If int_chkkayit1 = 0 Then
            MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Log Dosyasını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation)
            btnkaydet.Enabled = True
            Exit Sub
        Else
            MsgBox("Kayıt Başarılı !", MsgBoxStyle.Information)
            ' Records the used code under the same "CHK" key that get_otokod reads, then returns
            ' the new record to the caller; secildicari closes the form itself.
            save_otokod("CHK", txtkod.Text)
            secildicari(txtkod.Text, txtad.Text)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same as Button2: shows the closing message, then closes without picking.
    ''' </summary>
    Private Sub btnkapat_Click(sender As System.Object, e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı", False)
        Me.Close()
    End Sub
End Class
