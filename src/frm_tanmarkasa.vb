' Edits one TBL_MRKKSA settings row per company. The row holds a brand and two target strings,
' plus three code columns that are always written as '0000'. Loading fills the company list from
' TBL_FRMSET, and pressing Enter moves focus from company to brand, stock target, movement target
' and the save button. Saving validates the input, then sil_eskikayit opens a transaction and
' deletes the old row. yenikaydet then inserts into that same transaction and commits it or rolls
' it back. All commands run on the shared Modgenel.conAC connection, which they expect to be open.
Imports System.Data.OleDb

Public Class frm_tanmarkasa
    Dim CmdAc2 As OleDbCommand
    Dim cmdACDEL As System.Data.OleDb.OleDbCommand
    Dim DreadAC2 As OleDbDataReader
    Dim h1sql As String
    Dim gelenpostur As String
    ''' <summary>
    ''' Set by sil_eskikayit and finished by yenikaydet, so these two must run in that order during
    ''' a single save.
    ''' </summary>
    Dim trnAC As OleDbTransaction
    Private Sub frm_tanmarkasa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 422
        Me.Height = 274

        cmbmarka.Items.Clear()
        cmbmarka.Items.Add("IBMPOS")
        cmbmarka.Items.Add("INTERPOS")

        cmbmarka.SelectedIndex = 0
        firmayukle()
    End Sub
    Public Sub start()
        Try
            cmbfirno.Focus()
        Catch ex As Exception

        End Try

    End Sub
    Sub firmayukle()
        Me.cmbfirno.Items.Clear()
        Try

            ' Only companies with fakt = 1 are listed, in fids order. The chosen text is the fids
            ' key for the delete, the insert and the lookup.
            CmdAc2 = New OleDbCommand("Select fids From TBL_FRMSET where fakt =1  order by fids", Modgenel.conAC)

            DreadAC2 = CmdAc2.ExecuteReader()


            While DreadAC2.Read
                cmbfirno.Items.Add(DreadAC2.Item("fids").ToString)

            End While
            DreadAC2.Close()

            CmdAc2.Dispose()

        Catch ex As Exception
            ' The reader is Nothing when ExecuteReader itself threw, so it is closed only if it
            ' was created.
            If DreadAC2 IsNot Nothing Then DreadAC2.Close()

            CmdAc2.Dispose()
        End Try
        Try
            ' This throws when no company was loaded, and the error is swallowed. The combo is
            ' left empty, and kayitislemler then stops at its company check.
            cmbfirno.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı", False)

        Me.Close()
    End Sub
    Private Sub cmbfirno_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbfirno.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            e.Handled = True
            cmbmarka.Focus()
        End If
    End Sub

    Private Sub cmbmarka_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbmarka.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            e.Handled = True
            txtstkhedef.Focus()
        End If
    End Sub

    Private Sub txtstkhedef_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtstkhedef.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            e.Handled = True
            txthrkhedef.Focus()
        End If
    End Sub

    Private Sub txthrkhedef_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txthrkhedef.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            e.Handled = True
            btnkaydet.Focus()
        End If
    End Sub

    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub
    Sub kayitislemler()
        If cmbfirno.Text = "" Then
            MsgBox("Firma Seçiniz !", vbOKOnly + vbExclamation)

            Exit Sub
        End If

        txthrkhedef.Text = Trim(txthrkhedef.Text)
        txtstkhedef.Text = Trim(txtstkhedef.Text)

        ' Trimming comes first and is written back, so the insert stores the trimmed text. For
        ' example, " ab1 " becomes "ab1", which is 3 characters and is rejected.
        If Len(txthrkhedef.Text) < 4 Then
            MsgBox("Geçersiz Hareket Hedef !", vbOKOnly + vbExclamation)
            Exit Sub
        End If

        If Len(txtstkhedef.Text) < 4 Then
            MsgBox("Geçersiz Stok Hedef !", vbOKOnly + vbExclamation)
            Exit Sub
        End If
        ' Both save paths, the button and cmm_kaydet, are disabled so another click cannot start a
        ' second delete and insert while this one runs.
        btnkaydet.Enabled = False
        Me.cmm_kaydet.Enabled = False

        ' Deletes the company's existing rows before the insert, so saving replaces its settings.
        ' A failed delete is swallowed and the insert still runs. Both run in one transaction, so
        ' a failed insert rolls the delete back.
        sil_eskikayit()
        ' Lets the disabled controls repaint before the database work begins.
        Application.DoEvents()
        GroupSet.Enabled = False

        yenikaydet()
    End Sub
    Sub yenikaydet()

        ' OleDb binds ? placeholders by position, so the AddWithValue calls below must stay in the
        ' order brand, stock target, movement target, fids.
        h1sql = "INSERT INTO [TBL_MRKKSA] ([KSMRKA],[STKHDF],[HRKHDF],[MRKCRD],[PRVCRD],[PRMCRD],[fids]) VALUES (" & _
                    "?," & _
                    "?," & _
                    "?," & _
                    "'0000'," & _
                    "'0000'," & _
                    "'0000'," & _
                    "?)"

        Try
            CmdAc2 = New OleDbCommand(h1sql, Modgenel.conAC, trnAC)
            CmdAc2.Parameters.AddWithValue("?", cmbmarka.Text)
            CmdAc2.Parameters.AddWithValue("?", txtstkhedef.Text)
            CmdAc2.Parameters.AddWithValue("?", txthrkhedef.Text)
            CmdAc2.Parameters.AddWithValue("?", cmbfirno.Text)

            CmdAc2.ExecuteNonQuery()
            ' The commit makes the delete and the insert permanent together. When no transaction
            ' exists, the insert has already taken effect on its own.
            If trnAC IsNot Nothing Then trnAC.Commit()
            MsgBox("Kayıt Başarılı !", vbOKOnly + vbInformation)

            ' The form closes only on success. A failure re-enables the controls for another try.
            Me.Close()
        Catch ex As Exception
            ' The delete of sil_eskikayit is taken back, so the company keeps its old settings.
            If trnAC IsNot Nothing AndAlso trnAC.Connection IsNot Nothing Then trnAC.Rollback()
            MsgBox("Kayıt Başarısız !" & vbCrLf & Err.Description, vbOKOnly + vbExclamation, "Hata !")
            btnkaydet.Enabled = True
            Me.cmm_kaydet.Enabled = True
            GroupSet.Enabled = True

        End Try
    End Sub

    Private Sub cmm_kaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_kaydet.Click
        kayitislemler()
    End Sub

    Sub sil_eskikayit()

        ' Cleared first so that a failed BeginTransaction leaves Nothing, not the transaction from
        ' an earlier save that has already been committed or rolled back.
        trnAC = Nothing
        Try

            trnAC = Modgenel.conAC.BeginTransaction()
            cmdACDEL = New System.Data.OleDb.OleDbCommand("delete from TBL_MRKKSA where fids =?", Modgenel.conAC, trnAC)
            cmdACDEL.Parameters.AddWithValue("?", Me.cmbfirno.Text)
            cmdACDEL.ExecuteNonQuery()
        Catch ex As Exception
        End Try

    End Sub

    Sub marbilgigoster()

        Try
            CmdAc2 = New OleDbCommand("Select * From TBL_MRKKSA where fids =?", Modgenel.conAC)
            CmdAc2.Parameters.AddWithValue("?", Me.cmbfirno.Text)


            DreadAC2 = CmdAc2.ExecuteReader()
            ' The result of Read is not checked. When the company has no row, reading a column
            ' throws, and the catch shows the first brand and blank targets.
            DreadAC2.Read()
            gelenpostur = DreadAC2.Item("KSMRKA").ToString
            txtstkhedef.Text = DreadAC2.Item("STKHDF").ToString
            txthrkhedef.Text = DreadAC2.Item("HRKHDF").ToString
            DreadAC2.Close()

            CmdAc2.Dispose()

        Catch ex As Exception
            gelenpostur = cmbmarka.Items(0).ToString
            txtstkhedef.Text = ""
            txthrkhedef.Text = ""
            DreadAC2.Close()

            CmdAc2.Dispose()
        End Try
        Try
            ' If the stored brand cannot be set as the text, the first brand is selected instead.
            cmbmarka.Text = gelenpostur
        Catch ex As Exception
            cmbmarka.SelectedIndex = 0
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        marbilgigoster()
    End Sub
End Class
