' A Windows Forms editor for the rows of tbl_ksatan. It lists every row in lv1, copies a clicked
' row into the edit fields, and saves, edits or deletes rows through save_ksatan, edit_ksatan and
' delete_ksatan. The text of lbldurum holds the mode: "-" for browsing, "y" for a new row and "d"
' for editing. set_acilis and set_yeni switch the controls between these states, and kayitislemler
' branches on the mode. Each successful save or delete reloads the list and returns the form to
' browse mode.
Imports System.Data.SqlClient

Public Class frm_tankasa

    ''' <summary>
    ''' Index of the ListViewItem being filled in listeyukle; it is reset to 0 per load and raised
    ''' once per row, so it always matches the item just added.
    ''' </summary>
    Private ingCount As Decimal
    ''' <summary>
    ''' Database encodings of the three checkboxes, set in kayitislemler just before they are passed
    ''' to save_ksatan or edit_ksatan.
    ''' </summary>
    Dim xmakksay As String
    Dim xmarvrdd As String
    Dim xpvrdd As String
 
    ''' <summary>
    ''' Enter on the form jumps to the currency combo, and Enter there jumps to the save button,
    ''' giving a keyboard path of name, currency, save.
    ''' </summary>
    Private Sub frm_tankasa_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbdoviz.Focus()
        End If
    End Sub

    Private Sub cmbdoviz_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbdoviz.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnkaydet.Focus()
        End If
    End Sub

    Private Sub frm_tankasa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 390
        Me.Height = 450
        ' The form opens in browse mode, with the edit group and save and cancel disabled.
        set_acilis()

        ' The combo is cleared before cmb_dovizyukle fills it, so items loaded earlier are not
        ' kept alongside the new ones.
        cmbdoviz.Items.Clear()
        cmb_dovizyukle(cmbdoviz)

    End Sub

    Sub texttemizle()
        txtad.Text = ""
    End Sub

    ''' <summary>
    ''' Rebuilds lv1 from tbl_ksatan ordered by ksa_kod; the item text is ksa_id and subitems 1 to 5
    ''' are code, currency and three "1"/"0" flags, the indices lv1_Click reads back.
    ''' </summary>
    Sub listeyukle()

        lv1.Items.Clear()
        ingCount = 0

        Try


            cmd2S = New SqlClient.SqlCommand("Select * From tbl_ksatan order by ksa_kod", conS)
            dread2S = cmd2S.ExecuteReader

            Do While dread2S.Read

                lv1.Items.Add(dread2S("ksa_id").ToString, 0)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("ksa_kod").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(dread2S("doviz").ToString)

                'makbuz sayısı ve varmı varsa kesilssin mi ?
                If dread2S("girismkb").ToString * 1 > 1 Then
                    ' girismkb is written as "2" when the receipt box is checked and "1"
                    ' otherwise, so "2"*1 = 2 > 1 shows "1" and "1" shows "0"; a non-numeric value
                    ' throws and ends the load in the Catch.
                    lv1.Items(CInt(ingCount)).SubItems.Add("1")
                Else
                    lv1.Items(CInt(ingCount)).SubItems.Add("0")
                End If

                'markasa varsa
                If dread2S("markasa").ToString = "E" Then
                    ' Only "E" counts as set; "H", an empty value or anything else shows "0".
                    lv1.Items(CInt(ingCount)).SubItems.Add("1")
                Else
                    lv1.Items(CInt(ingCount)).SubItems.Add("0")
                End If

                'vrdkasa varsa
                If dread2S("vrdkasa").ToString = "E" Then
                    lv1.Items(CInt(ingCount)).SubItems.Add("1")
                Else
                    lv1.Items(CInt(ingCount)).SubItems.Add("0")
                End If

                ' Advancing the index makes the next row's subitems attach to the new item rather
                ' than the previous one.
                ingCount = ingCount + 1
            Loop

            dread2S.Close()
            cmd2S.Dispose()

            tl_mesaj.Text = lv1.Items.Count & " Tanım "

        Catch ex As Exception
            ' On failure, the status line shows only the rows loaded before the error.
            dread2S.Close()
            cmd2S.Dispose()
            tl_mesaj.Text = lv1.Items.Count & " Tanım "
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Hata")
        End Try

    End Sub

    ''' <summary>
    ''' Edit state: the list is disabled so the selection cannot change mid-edit, and edit and
    ''' delete are turned off; cmmduzelt calls this and then overrides lbldurum with "d".
    ''' </summary>
    Sub set_yeni()

        GroupSet1.Enabled = True
        btnyeni.Enabled = False
        cmmyen.Enabled = False
        btnkaydet.Enabled = True
        cmmkaydet.Enabled = True
        btnvazgec.Enabled = True
        cmmvazgec.Enabled = True
        cmmduzelt.Enabled = False
        cmmsil.Enabled = False
        lbldurum.Text = "y"

        lv1.Enabled = False

        Try
            txtad.Focus()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Browse state: edit and delete stay disabled until lv1_Click enables them for a selected row.
    ''' </summary>
    Sub set_acilis()

        GroupSet1.Enabled = False
        btnyeni.Enabled = True
        cmmyen.Enabled = True
        btnkaydet.Enabled = False
        cmmkaydet.Enabled = False
        btnvazgec.Enabled = False
        cmmvazgec.Enabled = False
        cmmduzelt.Enabled = False
        cmmsil.Enabled = False
        lbldurum.Text = "-"

        lv1.Enabled = True

        Try
            lv1.Focus()
        Catch ex As Exception
        End Try

    End Sub


    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı", False)
        Me.Close()
    End Sub

    Private Sub lv1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv1.Click

        If lv1.Items.Count = 0 Then Exit Sub

        ' mm is cleared first so that a click on empty space, which leaves no selection, exits
        ' here instead of reading SelectedItems(0).
        mm = 0
        secilimi()
        If mm = 0 Then Exit Sub

        txtad.Text = lv1.SelectedItems(0).SubItems(1).Text

        ' Any exception while setting the currency is reported as a deleted currency definition,
        ' and the rest of the row still loads.
        Try
            cmbdoviz.Text = lv1.SelectedItems(0).SubItems(2).Text
        Catch ex As Exception
            MsgBox("Döviz Tanımı Silinmiş !", MsgBoxStyle.Exclamation)
        End Try

        ' The subitems hold "1" or "0"; "1"*1 = 1 converts to True and 0 to False.
        chkmakbuz.Checked = lv1.SelectedItems(0).SubItems(3).Text * 1
        chkmrk.Checked = lv1.SelectedItems(0).SubItems(4).Text * 1
        chkvrd.Checked = lv1.SelectedItems(0).SubItems(5).Text * 1

        cmmduzelt.Enabled = True
        cmmsil.Enabled = True

    End Sub

    ''' <summary>
    ''' Indexing SelectedItems(0) throws when nothing is selected, and the Catch turns that into mm
    ''' = 0; kk receives the ksa_id text.
    ''' </summary>
    Sub secilimi()

        Try
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try

    End Sub

    Private Sub lv1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lv1.KeyPress
        ' Escape in the list closes the form.
        If e.KeyChar = Chr(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub btnvazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnvazgec.Click
        set_acilis()
    End Sub

    Private Sub cmmvazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmvazgec.Click
        set_acilis()
    End Sub

    Private Sub btnyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeni.Click
        texttemizle()
        txtad.Enabled = True
        set_yeni()
    End Sub

    Private Sub cmmyen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmyen.Click
        texttemizle()
        txtad.Enabled = True
        set_yeni()
    End Sub

    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub

    Private Sub cmmkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmkaydet.Click
        kayitislemler()
    End Sub

    Private Sub cmmduzelt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmduzelt.Click
        
        If lv1.Items.Count = 0 Then Exit Sub

        If txtad.Text = "" Then
            MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation)
        Else
            ' txtad is locked so that the name passed to edit_ksatan stays the one loaded from the
            ' list.
            set_yeni()
            lbldurum.Text = "d"
            txtad.Enabled = False
            Try
                cmbdoviz.Focus()
            Catch ex As Exception
            End Try
        End If

    End Sub

    Private Sub cmmsil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmsil.Click
        
        If lv1.Items.Count = 0 Then Exit Sub

        If txtad.Text = "" Then
            MsgBox("Kayıt Seçiniz..", MsgBoxStyle.Exclamation)
        Else

                ans = MsgBox("Kayıt : " & txtad.Text & " Silinsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
                If ans = vbNo Then Exit Sub

                ' mm is reused here to hold the count of movements tied to this name; deletion
                ' goes ahead only when the count is 0.
                mm = ver_kasakayitsayi_islem(txtad.Text)

                If (mm * 1) > 0 Then

                    MsgBox(txtad.Text & " Kasasına Bağlı " & mm & " Adet Hareket Var.", MsgBoxStyle.Critical, "Silme Başarısız !")
                    Exit Sub
                    
                Else

                    delete_ksatan(txtad.Text)

                    xmesaj(Me.Text, "Silme Komutu İşlendi !", False)

                    listeyukle()
                    set_acilis()

                End If

        End If
        

    End Sub

    Sub kayitislemler()

        ' The trim runs before the empty-field check, so that check sees the trimmed text.
        texttrim(Me)

        If txtad.Text = "" Or cmbdoviz.Text = "" Then
            MsgBox("Bilgileri Tam Doldurunuz !", MsgBoxStyle.Exclamation)
        Else


            ' Disabled to stop a second click while saving; only the failure branches re-enable
            ' it, because set_acilis disables it anyway on success.
            btnkaydet.Enabled = False

            If chkmakbuz.Checked = True Then
                ' "2"/"1" is the encoding that listeyukle tests with > 1.
                xmakksay = "2"
            Else
                xmakksay = "1"
            End If
            If chkmrk.Checked = True Then
                xmarvrdd = "E"
            Else
                xmarvrdd = "H"
            End If
            If chkvrd.Checked = True Then
                xpvrdd = "E"
            Else
                xpvrdd = "H"
            End If

            ' If lbldurum is neither "y" nor "d", neither branch runs and the save button stays
            ' disabled.
            If lbldurum.Text = "y" Then

                save_ksatan(sidolustur(), txtad.Text, cmbdoviz.Text, xmakksay, xmarvrdd, xpvrdd, MDI1.lblstrCN.Text)

                ' int_ksakayit1 is read after save_ksatan as its result, and 0 is treated as
                ' failure.
                If int_ksakayit1 = 0 Then
                    MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", MsgBoxStyle.Exclamation, "Hata")
                    btnkaydet.Enabled = True
                Else
                    xmesaj(Me.Text, "Kayıt Başarılı !", False)
                    listeyukle()
                    set_acilis()
                End If

            ElseIf lbldurum.Text = "d" Then

                ' The edit path passes no id, only the name from the locked txtad and the new
                ' values.
                edit_ksatan(txtad.Text, cmbdoviz.Text, xmakksay, xmarvrdd, xpvrdd)

                If int_ksakayit1 = 0 Then
                    MsgBox("Kayıt Başarısız !" & vbNewLine & "Hata Detayı İçin Log Dosyasını İnceleyiniz.", MsgBoxStyle.Exclamation, "Hata")
                    btnkaydet.Enabled = True
                Else
                    xmesaj(Me.Text, "Düzeltme Başarılı !", False)
                    listeyukle()
                    set_acilis()
                End If

            End If

        End If

    End Sub

End Class
