' Shows, creates, edits and deletes a bank account card together with its list of commission
' criteria. An existing card is loaded from tbl_bnkhsp into the text boxes and its criteria rows
' from tbl_bnkposdkrt into lvkr, in that order, through belirle_kartdetay. The form's mode lives
' in lbldurum.Text: belirle_yeni sets "y" and belirle_duzelt sets "d", and kayitislemler branches
' on it to call save_bnkmst or edit_bnkmst. Criteria are kept only in lvkr while editing, and are
' written out row by row by posd_krit_kaydet after the master record saves. Enter-key handlers
' chain focus through the fields in entry order.
Imports System.Data.SqlClient

Public Class frm_bnkyeni

    ''' <summary>
    ''' Row counter for poskritgoster; it indexes the row just added so its sub-items attach to it,
    ''' and it ends as the row count used to scroll to the last row.
    ''' </summary>
    Dim ingCount As Decimal
    ''' <summary>
    ''' Loop index for the duplicate scan in komkritekle.
    ''' </summary>
    Dim yx As Integer
    ''' <summary>
    ''' gelenkod takes the result of the name lookup when saving a new card; sayhrk takes the
    ''' movement count text checked before deleting.
    ''' </summary>
    Dim gelenkod, sayhrk As String

    ''' <summary>
    ''' The first cmbhtur entry, "Pos Hesabı", is the exact text that kayitislemler and
    ''' txtprjkod_KeyPress compare against, so these literals must stay in step.
    ''' </summary>
    Private Sub frm_bnkyeni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 946
        Me.Height = 366
        cmb_yuklebnkgrp(cmbgrp)

        cmbhtur.Items.Clear()
        cmbhtur.Items.Add("Pos Hesabı")
        cmbhtur.Items.Add("Mevduat Hesabı")
        cmbhtur.Items.Add("Diğer Ticari Hesaplar")
        cmbhtur.SelectedIndex = 0

        cmbkrit.Items.Clear()
        cmbkrit.Items.Add("Bankamatik Kartları")
        cmbkrit.Items.Add("Banka Kartları")
        cmbkrit.Items.Add("Diğer Banka Kartları")
        cmbkrit.Items.Add("Banka Puan Kullanımı")
        cmbkrit.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' Edit mode: txtkod is locked because edit_bnkmst, delete_bnkposkriter and posd_krit_kaydet
    ''' all key on its current text. The "d" flag sends the next save to the edit branch.
    ''' </summary>
    Public Sub belirle_duzelt()
        btnyeni.Enabled = False
        cmm_yeni.Enabled = False
        btnkaydet.Enabled = True
        cmm_kaydet.Enabled = True
        cmm_sil.Enabled = False
        cmm_duzelt.Enabled = False
        cmm_vazgec.Enabled = True
        btnvazgec.Enabled = True
        GroupSet1.Enabled = True
        GroupSet2.Enabled = True
        txtkod.Enabled = False
        cmmgoster.Enabled = False
        lbldurum.Text = "d"
        Try
            cmbgrp.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Order matters: txtkod must be set before kartbilgigoster and poskritgoster, since both query
    ''' by txtkod.Text. belirle_vazgec first disables all editing, and only show, edit and delete
    ''' are re-enabled afterwards.
    ''' </summary>
    Public Sub belirle_kartdetay(ByVal kkod_ As String, ByVal kad_ As String, ByVal grp_ As String, ByVal tur_ As String)
        Text = kad_ & " Kart Detayı"
        txtad.Text = kad_
        txtkod.Text = kkod_
        belirle_vazgec()
        tl_mesaj.Text = "Kart Bilgileri Gösterimde."

        kartbilgigoster()
        ' If the group is not in the list, the user is warned and the first group is selected
        ' instead.
        Try
            cmbgrp.Text = grp_
            ' Assigning Text alone gives no signal for an unknown group, so a missing exact match
            ' is turned into an exception to reach the warning path.
            If cmbgrp.FindStringExact(grp_) < 0 Then Throw New ArgumentException(grp_)
        Catch ex As Exception
            MsgBox("Grup : " & grp_ & ", Artık Geçersiz !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Try
                cmbgrp.SelectedIndex = 0
            Catch ex1 As Exception
            End Try
        End Try
        ' The account type gets no exact-match check; it falls back to the first type only if the
        ' assignment itself throws.
        Try
            cmbhtur.Text = tur_
        Catch ex As Exception
            cmbhtur.SelectedIndex = 0
        End Try
        cmmgoster.Enabled = True
        cmm_duzelt.Enabled = True
        cmm_sil.Enabled = True
        poskritgoster()
    End Sub
    ''' <summary>
    ''' Loads the criteria for the current txtkod and branch, ordered by kriter. The branch id comes
    ''' from MDI1.lb_sube parsed as a number. Each row shows kriter with image index 1, then vade
    ''' and satkom through paraformat with "2". Rows added by hand in komkritekle use image index 0
    ''' instead.
    ''' </summary>
    Public Sub poskritgoster()
        lvkr.Items.Clear()
        ingCount = 0
        Try
            cmd2S = New SqlCommand("Select * From tbl_bnkposdkrt WHERE sbid =" & CDbl(MDI1.lb_sube.Text) * 1 & " and poskod = @poskod order by kriter", conS)
            cmd2S.Parameters.AddWithValue("@poskod", txtkod.Text)
            dread2S = cmd2S.ExecuteReader
            While dread2S.Read
                lvkr.Items.Add(dread2S("kriter").ToString, 1)
                lvkr.Items(System.Convert.ToInt32(ingCount)).SubItems.Add(paraformat(dread2S("vade").ToString, "2", False))
                lvkr.Items(System.Convert.ToInt32(ingCount)).SubItems.Add(paraformat(dread2S("satkom").ToString, "2", False))
                ingCount += 1
            End While
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            ' A read failure disables editing, so a card whose criteria could not be shown cannot
            ' be saved over them.
            cmm_duzelt.Enabled = False
            MsgBox(Err.Description)
            dread2S.Close()
            cmd2S.Dispose()
        End Try
        ' Scrolls to the last row. For example, 3 rows leave ingCount at 3, so index 2 is shown.
        ' With no rows the index is -1, and the resulting exception is ignored.
        Try
            lvkr.Items(System.Convert.ToInt32(ingCount - 1)).EnsureVisible()
        Catch Ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Reads the first tbl_bnkhsp row whose hsp_kod equals txtkod. The Read result is not tested,
    ''' so when no row matches, the first column access throws and the catch reports it. hsp_ozel1
    ''' fills txtozelkod, hsp_ozel2 fills txtmuhkod and kesideyer fills txtill. Only the two
    ''' balances are formatted with True as paraformat's third argument.
    ''' </summary>
    Public Sub kartbilgigoster()

        Try
            cmd2S = New SqlCommand("Select * From tbl_bnkhsp where hsp_kod = @hsp_kod", conS)
            cmd2S.Parameters.AddWithValue("@hsp_kod", txtkod.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            txthspno.Text = dread2S("hsp_no").ToString
            txtaciklama.Text = dread2S("aciklama").ToString
            txtozelkod.Text = dread2S("hsp_ozel1").ToString
            txtmuhkod.Text = dread2S("hsp_ozel2").ToString
            txtsubead.Text = dread2S("subead").ToString
            txtill.Text = dread2S("kesideyer").ToString
            txttel.Text = dread2S("subetel1").ToString
            txtprjkod.Text = dread2S("prjkod").ToString
            txtbakiye_guncel.Text = paraformat(dread2S("hsp_bakiye").ToString, "2", True)
            txtbakiye_vadeli.Text = paraformat(dread2S("pos_bakiye").ToString, "2", True)

            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            MsgBox(Err.Description)
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        ' Passes the form title and a closing text to xmesaj before the form closes.
        xmesaj(Me.Text, "Kapatıldı", False)
        Close()
    End Sub
    ''' <summary>
    ''' Idle/view state: everything that edits is disabled and only "new" stays active. Neither the
    ''' fields nor lbldurum are reset here.
    ''' </summary>
    Public Sub belirle_vazgec()
        btnyeni.Enabled = True
        cmm_yeni.Enabled = True
        btnkaydet.Enabled = False
        cmm_kaydet.Enabled = False
        cmm_sil.Enabled = False
        cmm_duzelt.Enabled = False
        cmm_vazgec.Enabled = False
        btnvazgec.Enabled = False
        GroupSet1.Enabled = False
        GroupSet2.Enabled = False
        cmmgoster.Enabled = False
    End Sub
    ''' <summary>
    ''' New-record mode. It restores the three required-field labels to Label17's colour, undoing
    ''' the red set by kayitislemler's validation, then clears all inputs. txtkod is enabled so a
    ''' new key can be typed, and the "y" flag routes the save to the insert branch.
    ''' </summary>
    Public Sub belirle_yeni()
        cmmgoster.Enabled = False
        Label2.ForeColor = Label17.ForeColor
        Label4.ForeColor = Label17.ForeColor
        Label20.ForeColor = Label17.ForeColor

        GroupSet1.Enabled = True
        GroupSet2.Enabled = True
        btnyeni.Enabled = False
        cmm_yeni.Enabled = False
        btnkaydet.Enabled = True
        cmm_kaydet.Enabled = True
        cmm_sil.Enabled = False
        cmm_duzelt.Enabled = False
        cmm_vazgec.Enabled = True
        btnvazgec.Enabled = True
        texttemizle()

        Text = "Banka Hesabı"
        tl_mesaj.Text = "İşlem Bekleniyor."
        txtkod.Enabled = True
        lbldurum.Text = "y"
        Try
            cmbgrp.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Balances reset to "0" rather than empty, matching the numeric text paraformat produces; the
    ''' criteria list is emptied too.
    ''' </summary>
    Public Sub texttemizle()
        txtkod.Text = ""
        txthspno.Text = ""
        txtad.Text = ""
        txtaciklama.Text = ""
        txtozelkod.Text = ""
        txtmuhkod.Text = ""
        txtsubead.Text = ""
        txtill.Text = ""
        txttel.Text = ""
        txtprjkod.Text = ""
        txtbakiye_guncel.Text = "0"
        txtbakiye_vadeli.Text = "0"

        lvkr.Items.Clear()
        txtvade.Text = ""
        txtoran.Text = ""
    End Sub

    Private Sub btnyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeni.Click
        belirle_yeni()
    End Sub

    Private Sub cmm_yeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_yeni.Click
        belirle_yeni()
    End Sub

    Private Sub btnvazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnvazgec.Click
        belirle_vazgec()
    End Sub

    Private Sub cmm_vazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_vazgec.Click
        belirle_vazgec()
    End Sub

    ''' <summary>
    ''' Enter moves on and Esc closes the form; apart from btnyeni, this is the only field that
    ''' reacts to Esc.
    ''' </summary>
    Private Sub cmbgrp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbgrp.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbhtur.Focus()
        ElseIf e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub cmbhtur_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbhtur.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' In edit mode txtkod is disabled, so focus skips it.
            If txtkod.Enabled = True Then
                txtkod.Focus()
            Else
                txthspno.Focus()
            End If
        End If
    End Sub

    Private Sub txthspno_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txthspno.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtad.Focus()
        End If
    End Sub
    Private Sub txtad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtad.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtaciklama.Focus()
        End If
    End Sub

    Private Sub txtaciklama_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtaciklama.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtozelkod.Focus()
        End If
    End Sub

    Private Sub txtozelkod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtozelkod.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtmuhkod.Focus()
        End If
    End Sub
    Private Sub txtmuhkod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtmuhkod.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtsubead.Focus()
        End If
    End Sub

    Private Sub txtsubead_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsubead.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtill.Focus()
        End If
    End Sub
    Private Sub txtill_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtill.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txttel.Focus()
        End If
    End Sub

    Private Sub txttel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttel.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtprjkod.Focus()
        End If
    End Sub

    Private Sub txtprjkod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtprjkod.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' Only the POS type goes on to the criteria fields, because only that type requires
            ' criteria when saving.
            If cmbhtur.Text = "Pos Hesabı" Then
                cmbkrit.Focus()
            Else
                btnkaydet.Focus()
            End If
        End If
    End Sub
    Private Sub cmbkrit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbkrit.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtvade.Focus()
        End If
    End Sub

    Private Sub txtvade_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtvade.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtoran.Focus()
        End If
    End Sub

    Private Sub txtoran_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtoran.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnekle.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Non-numeric vade or oran text, where rakamkontrol gives 0, is replaced with "0" before the
    ''' row is added. The selection then advances to the next criterion. On the last of the four
    ''' items the next index is out of range, and the swallowed exception leaves the selection where
    ''' it was.
    ''' </summary>
    Private Sub btnekle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnekle.Click
        mm = rakamkontrol(txtvade.Text, False)
        If mm = 0 Then txtvade.Text = "0"
        mm = rakamkontrol(txtoran.Text, False)
        If mm = 0 Then txtoran.Text = "0"
        komkritekle(cmbkrit.Text, txtvade.Text, txtoran.Text)
        Try
            cmbkrit.SelectedIndex = cmbkrit.SelectedIndex * 1 + 1
        Catch ex As Exception
        End Try
        Try
            cmbkrit.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Adds one criterion row unless a row with the same kriter text already exists; mm counts the
    ''' matches. With an empty list the scan is skipped, and the row is added with the same two
    ''' formatted sub-items.
    ''' </summary>
    Public Sub komkritekle(ByVal kriter_ As String, ByVal vade_ As String, ByVal oran_ As String)
        If lvkr.Items.Count = 0 Then
            lvkr.Items.Add(kriter_, 0)
            lvkr.Items(lvkr.Items.Count - 1).SubItems.Add(paraformat(vade_, "2", False))
            lvkr.Items(lvkr.Items.Count - 1).SubItems.Add(paraformat(oran_, "2", False))
        Else
            mm = 0
            For yx = 0 To lvkr.Items.Count - 1
                If lvkr.Items(yx).Text = kriter_ Then
                    mm = mm + 1
                End If
            Next
            If mm = 0 Then
                lvkr.Items.Add(kriter_, 0)
                lvkr.Items(lvkr.Items.Count - 1).SubItems.Add(paraformat(vade_, "2", False))
                lvkr.Items(lvkr.Items.Count - 1).SubItems.Add(paraformat(oran_, "2", False))
            Else
                MsgBox("Kriter : " & kriter_ & " Daha Önce Eklenmiş !", MsgBoxStyle.Exclamation)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Steps run in a fixed order. First, a POS account must have at least one criterion. Then
    ''' texttrim runs, then the required code, name and group are checked. Next, empty optional
    ''' fields get placeholder values. Finally the save buttons are disabled before the database
    ''' calls so a second click cannot save twice.
    ''' </summary>
    Public Sub kayitislemler()
        If cmbhtur.Text = "Pos Hesabı" Then
            If lvkr.Items.Count = 0 Then
                MsgBox("Pos Hesabı Türü için Komisyon Kriterleri Belirtiniz..", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                Exit Sub
            End If
        End If
        texttrim(Me)
        If txtkod.Text = "" Or txtad.Text = "" Or cmbgrp.Text = "" Then
            MsgBox("Zorunlu Alanları Doldurunuz !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Label2.ForeColor = Color.Red
            Label4.ForeColor = Color.Red
            Label20.ForeColor = Color.Red
        Else
            If txthspno.Text = "" Then txthspno.Text = "000"
            If txtaciklama.Text = "" Then txtaciklama.Text = "-"
            If txtozelkod.Text = "" Then txtozelkod.Text = "-"
            If txtmuhkod.Text = "" Then txtmuhkod.Text = "-"
            If txtsubead.Text = "" Then txtsubead.Text = "-"
            If txtill.Text = "" Then txtill.Text = "-"
            If txttel.Text = "" Then txttel.Text = "0"
            If txtprjkod.Text = "" Then txtprjkod.Text = "0"
            btnkaydet.Enabled = False
            cmm_kaydet.Enabled = False

            If lbldurum.Text = "y" Then

                ' A returned code longer than one character is taken to mean the account name is
                ' already in use.
                gelenkod = get_BNKkod_addan(txtad.Text)
                If Len(gelenkod) > 1 Then
                    MsgBox("Bu Hesap Adı daha önce kullanılmış !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                    btnkaydet.Enabled = True
                Else

                    save_bnkmst(cmbgrp.Text, txtkod.Text, txthspno.Text, txtad.Text, cmbhtur.Text, txtaciklama.Text, txtozelkod.Text,
                txtmuhkod.Text, txtsubead.Text, txttel.Text, txtill.Text, txtprjkod.Text)

                    ' int_bnkkayit1 equal to 0 is read as a failed master save, and the save
                    ' buttons are re-enabled so the user can retry.
                    If int_bnkkayit1 = 0 Then
                        MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Log Dosyasını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                        btnkaydet.Enabled = True
                        cmm_kaydet.Enabled = True
                    Else
                        ' Criteria are written only after the master record saved, so no criteria
                        ' are stored for a failed insert.
                        If lvkr.Items.Count > 0 Then
                            posd_krit_kaydet()
                        End If
                        MsgBox("Kayıt Başarılı !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                        lbldurum.Text = "-"
                        belirle_vazgec()

                        ' Refreshes the list form only when it is showing.
                        If frm_bnkliste.Visible Then
                            frm_bnkliste.listeyukle()
                        End If

                    End If
                End If
            ElseIf lbldurum.Text = "d" Then
                edit_bnkmst(cmbgrp.Text, txtkod.Text, txthspno.Text, txtad.Text, cmbhtur.Text, txtaciklama.Text, txtozelkod.Text,
                txtmuhkod.Text, txtsubead.Text, txttel.Text, txtill.Text, txtprjkod.Text)

                If int_bnkkayit1 = 0 Then
                    MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Log Dosyasını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                    btnkaydet.Enabled = True
                    cmm_kaydet.Enabled = True
                Else
                    ' On edit, every stored criterion for this code is deleted and the whole of
                    ' lvkr is re-inserted, so the list on screen replaces the stored set. A row
                    ' removed from lvkr disappears on save, and an empty list leaves the card with
                    ' no criteria.
                    delete_bnkposkriter(txtkod.Text)
                    Application.DoEvents()
                    If lvkr.Items.Count > 0 Then
                        posd_krit_kaydet()
                    End If
                    MsgBox("Kayıt Başarılı !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                    lbldurum.Text = "-"
                    belirle_vazgec()
                    If frm_bnkliste.Visible Then
                        frm_bnkliste.listeyukle()
                    End If
                End If
            End If

        End If

    End Sub
    ''' <summary>
    ''' One save call per list row, each with a fresh id from sidolustur. Sub-items 1 and 2 already
    ''' hold the text formatted by paraformat. Branch and MDI1.lblstrCN are taken from the main
    ''' window at save time.
    ''' </summary>
    Public Sub posd_krit_kaydet()
        For xx As Integer = 0 To lvkr.Items.Count - 1
            save_bnkposkriter(sidolustur(), txtkod.Text, lvkr.Items(xx).Text, lvkr.Items(xx).SubItems(1).Text, _
                          lvkr.Items(xx).SubItems(2).Text, CDbl(MDI1.lb_sube.Text) * 1, MDI1.lblstrCN.Text)
        Next

    End Sub
    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub

    Private Sub cmm_kaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_kaydet.Click
        kayitislemler()
    End Sub

    Private Sub txtkod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkod.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txthspno.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Removes only the first selected row, and only after a Yes answer.
    ''' </summary>
    Private Sub cmseckkaldir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmseckkaldir.Click
        If lvkr.Items.Count = 0 Then Exit Sub
        If lvkr.SelectedItems.Count = 0 Then Exit Sub
        ans = MsgBox(lvkr.SelectedItems(0).Text & " Kaldırılsın mı ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
        If ans = vbNo Then Exit Sub
        lvkr.Items.Remove(lvkr.SelectedItems(0))
    End Sub

    ''' <summary>
    ''' Double-click gives the same confirm-and-remove behaviour as the context menu.
    ''' </summary>
    Private Sub lv1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvkr.DoubleClick
        If lvkr.Items.Count = 0 Then Exit Sub
        ans = MsgBox(lvkr.SelectedItems(0).Text & " Kaldırılsın mı ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
        If ans = vbNo Then Exit Sub
        lvkr.Items.Remove(lvkr.SelectedItems(0))
    End Sub

    Private Sub btnyeni_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles btnyeni.KeyPress
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Close()
        End If
    End Sub

    Private Sub cmm_duzelt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_duzelt.Click
        ' Guards against entering edit mode with no card loaded; a code of "0" is treated as
        ' empty.
        If txtkod.Text = "" Or txtkod.Text = "0" Then Exit Sub
        belirle_duzelt()
    End Sub

    ''' <summary>
    ''' Deleting needs three steps in order. First, the password typed in Dialog1 must equal
    ''' MDI1.lblyetsifre, and a cancelled dialog yields an empty string. Then the user must confirm.
    ''' Last, ver_KartHRKsayi with "BN" must report no movements. On success the list form is
    ''' refreshed and this form closes.
    ''' </summary>
    Private Sub cmm_sil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_sil.Click
        If txtkod.Text = "" Or txtkod.Text = "0" Then Exit Sub
        If Dialog1.ShowDialog() = DialogResult.OK Then
            strnumber = Dialog1.txtsifre.Text
        Else
            strnumber = ""
        End If
        Dialog1.Dispose()
        If strnumber = MDI1.lblyetsifre.Text Then
            ans = MsgBox("Banka Hesabı Kartı : " & txtad.Text & " Silinsin mi ? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
            If ans = vbNo Then Exit Sub

            sayhrk = ver_KartHRKsayi(txtkod.Text, "BN")
            ' Non-numeric count text is treated as zero movements.
            mm = rakamkontrol(sayhrk, False)
            If mm = 0 Then sayhrk = "0"

            ' The count text is multiplied by 1 to compare it as a number. For example, "3" blocks
            ' the delete and reports 3 movements.
            If sayhrk * 1 > 0 Then
                MsgBox("Bu Banka Hesabı Kartına Bağlı, " & vbNewLine & sayhrk & " Adet Hareket mevcut.", MsgBoxStyle.Exclamation, "Silme Başarısız !")
                Exit Sub
            End If
            delete_bnkkart(Me.txtkod.Text, Me.txtad.Text)
            If frm_bnkliste.Visible Then
                frm_bnkliste.listeyukle()
            End If
            Close()
        Else
            MsgBox("Geçersiz Şifre")
        End If
    End Sub

    Private Sub txttel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txttel.TextChanged
    End Sub

    Private Sub txtaciklama_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtaciklama.TextChanged
    End Sub

    Private Sub txtozelkod_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtozelkod.TextChanged
    End Sub

End Class
