' Edits the single TBL_OTMTAN settings row kept for each company over the shared connection conAC.
' On load, the type combo gets fixed choices and the company combo gets active companies from
' TBL_FRMSET; Button1 copies the stored row for the chosen company into the fields. Saving
' validates the inputs, opens a transaction, deletes the company's old rows, inserts one new row,
' then commits and closes the form or rolls back and unlocks the controls. The Enter key moves
' focus field by field down to the save button.
Imports System.Data.OleDb
Public Class frm_tanotomas
    Dim CmdAc2 As OleDbCommand
    Dim cmdACDEL As OleDbCommand
    Dim DreadAC2 As OleDbDataReader
    ''' <summary>
    ''' Set by kayitislemler and shared by sil_eskikayit and yenikaydet so the delete and insert
    ''' commit or roll back together; Nothing when BeginTransaction failed, and then both commands
    ''' run without a transaction.
    ''' </summary>
    Dim trnAC As OleDbTransaction
    ''' <summary>
    ''' gelenototur keeps the OTOTIP read by the last otobilgigoster call; if a later read fails
    ''' before reaching that column, the earlier value stays.
    ''' </summary>
    Private h1sql, gelenototur As String


    Private Sub frm_tanotomas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Width = 422
        Me.Height = 332
        cmbototur.Items.Clear()
        cmbototur.Items.Add("Turpak")
        cmbototur.Items.Add("Asis")
        cmbototur.Items.Add("Mepsan")
        cmbototur.Items.Add("Diğer")
        ' Selects a default type so the insert never gets an empty OTOTIP unless the user clears
        ' it.
        cmbototur.SelectedIndex = 0
        firmayukle()
    End Sub

    Sub start()
        Try
            cmbfirno.Focus()
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Reads only the first matching row. With no row, Read returns False and the column access
    ''' throws, so the catch clears txtveriyol while the other fields keep their previous contents.
    ''' </summary>
    Sub otobilgigoster()
        Try
            CmdAc2 = New OleDbCommand("Select * From TBL_OTMTAN where fids = ?", conAC)
            CmdAc2.Parameters.AddWithValue("@fids", cmbfirno.Text)
            DreadAC2 = CmdAc2.ExecuteReader()
            DreadAC2.Read()
            gelenototur = DreadAC2("OTOTIP").ToString

            txtveriyol.Text = DreadAC2("VRDSRC").ToString
            ' Multiplying the text by 1 turns it into a Double under late binding, so the box
            ' shows the number in current-culture form; non-numeric data throws into the catch.
            txtcarpan_bf.Text = DreadAC2("CRPBFY").ToString * 1
            txtcarpan_tutar.Text = DreadAC2("CRPTTR").ToString * 1
            txtcarpan_miktar.Text = DreadAC2("CRPLTR").ToString
            txtttskod.Text = DreadAC2("TTSCHK").ToString
            DreadAC2.Close()
            CmdAc2.Dispose()
        Catch ex As Exception
            txtveriyol.Text = ""
            DreadAC2.Close()
            CmdAc2.Dispose()
        End Try
        Try
            ' If the stored type cannot be applied, the combo falls back to its first entry.
            cmbototur.Text = gelenototur
        Catch ex As Exception
            cmbototur.SelectedIndex = 0
        End Try
    End Sub



    Sub firmayukle()
        cmbfirno.Items.Clear()
        Try
            CmdAc2 = New OleDbCommand("Select fids From TBL_FRMSET where fakt =1  order by fids", conAC)
            DreadAC2 = CmdAc2.ExecuteReader()
            While DreadAC2.Read()
                cmbfirno.Items.Add(DreadAC2("fids").ToString)
            End While
            DreadAC2.Close()
            CmdAc2.Dispose()
        Catch ex As Exception
            ' The reader is checked because ExecuteReader may throw before any reader was
            ' assigned.
            If DreadAC2 IsNot Nothing Then DreadAC2.Close()
            CmdAc2.Dispose()
        End Try
        ' Throws when no active company was found; the exception is swallowed and the combo stays
        ' unselected, which kayitislemler later rejects.
        Try
            cmbfirno.SelectedIndex = 0
        Catch ex As Exception

        End Try

    End Sub

    Private Sub cmbfirno_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbfirno.KeyPress
        ' Setting Handled stops the Enter character from reaching the control before focus moves
        ' on.
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            cmbototur.Focus()
        End If
    End Sub

    Private Sub cmbototur_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbototur.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtveriyol.Focus()
        End If
    End Sub

    Private Sub txtveriyol_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtveriyol.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtcarpan_bf.Focus()
        End If
    End Sub

    Private Sub txtcarpan_bf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtcarpan_bf.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtcarpan_tutar.Focus()
        End If
        ' Only digits, Backspace and the comma decimal separator get through; any other key is
        ' discarded.
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> ChrW(Keys.Back) Then
                If Not e.KeyChar = ","c Then
                    e.Handled = True
                    Exit Sub
                End If
            End If
        End If
    End Sub

    Private Sub txtcarpan_tutar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtcarpan_tutar.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtcarpan_miktar.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> ChrW(Keys.Back) Then
                If Not e.KeyChar = ","c Then
                    e.Handled = True
                    Exit Sub
                End If
            End If
        End If
    End Sub

    Private Sub txtcarpan_miktar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtcarpan_miktar.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtttskod.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then
            If e.KeyChar <> ChrW(Keys.Back) Then
                If Not e.KeyChar = ","c Then
                    e.Handled = True
                    Exit Sub
                End If
            End If
        End If
    End Sub

    Private Sub txtttskod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtttskod.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            btnkaydet.Focus()
        End If
    End Sub

    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub


    ''' <summary>
    ''' Checks run in order and stop at the first failure: data path of at least 4 characters after
    ''' trimming, TTS code of at least 2, a chosen company, then three non-zero multipliers.
    ''' </summary>
    Sub kayitislemler()
        txtveriyol.Text = Trim(txtveriyol.Text)
        txtttskod.Text = Trim(txtttskod.Text)
        If Len(txtveriyol.Text) < 4 Then
            MsgBox("Geçersiz Veri Yolu Belirtimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Len(txtttskod.Text) < 2 Then
            MsgBox("Geçersiz TTS Kodu !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If cmbfirno.Text = "" Then
            MsgBox("Firma No Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' A field for which rakamkontrol returns 0 is reset to "0", so the zero check below
        ' rejects it and nothing is saved.
        mm = rakamkontrol(txtcarpan_bf.Text, False)
        If mm = 0 Then
            txtcarpan_bf.Text = "0"
        End If
        mm = rakamkontrol(txtcarpan_tutar.Text, False)
        If mm = 0 Then
            txtcarpan_tutar.Text = "0"
        End If
        mm = rakamkontrol(txtcarpan_miktar.Text, False)
        If mm = 0 Then
            txtcarpan_miktar.Text = "0"
        End If
        ' Or evaluates all three conversions. For example bf "1,5", amount "2" and quantity "0"
        ' gives a warning and no database change.
        If ((txtcarpan_bf.Text * 1) = 0) Or ((txtcarpan_miktar.Text * 1) = 0) Or ((txtcarpan_tutar.Text * 1) = 0) Then
            MsgBox("Çarpanları Kontrol Ediniz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Both save triggers are disabled to block a second save; only the failure path in
        ' yenikaydet enables them again.
        btnkaydet.Enabled = False
        cmm_kaydet.Enabled = False
        Try
            trnAC = conAC.BeginTransaction()
        Catch ex As Exception
            trnAC = Nothing
        End Try
        ' Deleting first keeps one row per company; an error in the delete is swallowed, so the
        ' insert is still attempted.
        sil_eskikayit()
        ' Lets the form repaint the disabled buttons before the database work continues.
        Application.DoEvents()
        GroupSet.Enabled = False

        yenikaydet()
    End Sub

    Private Sub cmm_kaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_kaydet.Click
        kayitislemler()
    End Sub
    Sub yenikaydet()
        ' OleDb binds ? placeholders by position, not by parameter name, so the AddWithValue calls
        ' must follow this column order. BELLEK and AKTFYT are fixed literals.
        h1sql = "INSERT INTO [TBL_OTMTAN] ([OTOTIP],[BELLEK],[VRDSRC],[AKTFYT],[CRPBFY],[CRPTTR],[CRPLTR],[TTSCHK],[fids]) VALUES (?,'00',?,'True',?,?,?,?,?)"
        Try
            CmdAc2 = New OleDbCommand(h1sql, conAC)
            CmdAc2.Transaction = trnAC
            CmdAc2.Parameters.AddWithValue("@OTOTIP", cmbototur.Text)
            CmdAc2.Parameters.AddWithValue("@VRDSRC", txtveriyol.Text)
            CmdAc2.Parameters.AddWithValue("@CRPBFY", txtcarpan_bf.Text * 1)
            CmdAc2.Parameters.AddWithValue("@CRPTTR", txtcarpan_tutar.Text * 1)
            CmdAc2.Parameters.AddWithValue("@CRPLTR", txtcarpan_miktar.Text * 1)
            CmdAc2.Parameters.AddWithValue("@TTSCHK", txtttskod.Text)
            CmdAc2.Parameters.AddWithValue("@fids", cmbfirno.Text)
            CmdAc2.ExecuteNonQuery()
            ' The commit covers the earlier delete as well, so success replaces the old row in one
            ' step.
            If trnAC IsNot Nothing Then trnAC.Commit()
            trnAC = Nothing
            MsgBox("Kayıt Başarılı !", MsgBoxStyle.Information)
            Me.Close()
        Catch ex As Exception
            MsgBox("Kayıt Başarısız !" & vbNewLine & Err.Description, MsgBoxStyle.Exclamation, "Hata !")
            ' Rolling back also restores the row removed by sil_eskikayit when a transaction was
            ' open.
            If trnAC IsNot Nothing Then trnAC.Rollback()
            trnAC = Nothing
            btnkaydet.Enabled = True
            cmm_kaydet.Enabled = True
            GroupSet.Enabled = True
        End Try
    End Sub



    ''' <summary>
    ''' Uses its own command field so it does not replace CmdAc2, and it joins trnAC so the delete
    ''' can be undone if the insert fails.
    ''' </summary>
    Sub sil_eskikayit()
        Try
            cmdACDEL = New OleDbCommand("delete from TBL_OTMTAN where fids = ?", conAC)
            cmdACDEL.Transaction = trnAC
            cmdACDEL.Parameters.AddWithValue("@fids", cmbfirno.Text)
            cmdACDEL.ExecuteNonQuery()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads the stored settings for the company currently in cmbfirno.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        otobilgigoster()
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()
    End Sub
End Class
