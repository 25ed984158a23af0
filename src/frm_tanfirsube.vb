''' <summary>
''' Manages the branches of one firm: it lists them, adds new ones, switches a branch between normal
''' and active, and deletes branches, all through the shared connection conAC. A caller passes the
''' firm number and name to belirle; every later query filters on that number, which is kept in
''' lblfirmano. The form switches between a browsing state (xacilis) and an editing state
''' (xyeniset). Each successful insert, status change or delete reloads the list through listeyukle,
''' so the list always shows the stored rows in order-number order.
''' </summary>
Public Class frm_tanfirsube
    Dim h1sql, a1sql As String
    Dim CmdAc1 As OleDb.OleDbCommand
    Dim CmdAc2 As OleDb.OleDbCommand
    Dim cmdACDEL As OleDb.OleDbCommand
    Dim DreadAC1 As OleDb.OleDbDataReader
    Dim DreadAC2 As OleDb.OleDbDataReader
    ''' <summary>
    ''' Row index of the list item just added, so its sub-items attach to that row.
    ''' </summary>
    Dim ingCount As Integer

    ''' <summary>
    ''' Index 0 is "Normal" and index 1 is "Aktif"; kayitislemler saves the selected index itself as
    ''' the status value.
    ''' </summary>
    Private Sub frm_tanfirsube_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 376
        Me.Height = 413
        cmbdurum.Items.Clear()
        cmbdurum.Items.Add("Normal")
        cmbdurum.Items.Add("Aktif")
        cmbdurum.SelectedIndex = 0
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Call this right after creating the form. The label must be set before listeyukle runs,
    ''' because the query reads the firm number from it.
    ''' </summary>
    Public Sub belirle(ByVal firno_ As String, ByVal firmaad_ As String)
        lblfirmano.Text = firno_
        Me.Text = firmaad_ & " Şubeleri"
        xacilis()
        listeyukle()
    End Sub

    ''' <summary>
    ''' Browsing state: the edit group and save button are off, and the list and new button are on.
    ''' xyeniset reverses each of these.
    ''' </summary>
    Sub xacilis()
        GroupSet1.Enabled = False
        lv1.Enabled = True
        btnkaydet.Enabled = False
        btnyeni.Enabled = True
    End Sub

    Sub texttemizle()
        txtad.Text = ""
        ' The next order number is one past the last listed one (the list is ordered by it), for
        ' example 4 after branches 1, 2 and 3, or 1 when none is shown. The order box is disabled
        ' in the designer, so staff cannot edit it.
        txtsira.Text = If(lv1.Items.Count = 0, 0, lv1.Items(lv1.Items.Count - 1).SubItems(1).Text * 1) + 1
    End Sub

    ''' <summary>
    ''' texttemizle runs while the list still holds its rows, so the suggested order number comes
    ''' from them. The focus call is wrapped so that a failure to focus does not stop the state
    ''' change.
    ''' </summary>
    Sub xyeniset()
        texttemizle()
        GroupSet1.Enabled = True
        lv1.Enabled = False
        btnkaydet.Enabled = True
        btnyeni.Enabled = False
        Try
            txtad.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeni.Click
        xyeniset()
    End Sub

    Private Sub txtad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtad.KeyPress
        ' Enter moves focus from the name box to the status box. Marking it handled stops the key
        ' from being processed further.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbdurum.Focus()
        End If
    End Sub

    Private Sub cmbdurum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbdurum.KeyPress
        ' Enter on the status box jumps to the save button.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnkaydet.Focus()
        End If
    End Sub

    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        ' A firm number of "0" or empty means no firm has been given.
        If lblfirmano.Text = "0" Or lblfirmano.Text = "" Then
            MsgBox("Firma Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        txtad.Text = Trim(txtad.Text)
        txtsira.Text = Trim(txtsira.Text)
        If txtsira.Text = "" Then txtsira.Text = "1"
        ' The length is checked after trimming, so " A " becomes "A" and is rejected.
        If Len(txtad.Text) < 2 Then
            MsgBox("Geçersiz Şube Adı !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Disabling the button first blocks a second click during the insert; kayitislemler turns
        ' it back on if the insert fails.
        btnkaydet.Enabled = False
        kayitislemler()
    End Sub

    Sub kayitislemler()
        ' OleDb fills "?" placeholders by position, so the parameters must be added in column
        ' order; their names do not matter. The status is stored as "0" or "1".
        h1sql = "INSERT INTO [TBL_FRMSBE] ([fids],[subead],[subeakt],[subesira]) VALUES (?,?,?,?)"
        Try
            CmdAc2 = New OleDb.OleDbCommand(h1sql, conAC)
            CmdAc2.Parameters.AddWithValue("@fids", lblfirmano.Text)
            CmdAc2.Parameters.AddWithValue("@subead", txtad.Text)
            CmdAc2.Parameters.AddWithValue("@subeakt", cmbdurum.SelectedIndex.ToString)
            CmdAc2.Parameters.AddWithValue("@subesira", txtsira.Text)
            CmdAc2.ExecuteNonQuery()
            MsgBox("Kayıt Başarılı !", MsgBoxStyle.Information)
            xacilis()
            listeyukle()
        Catch ex As Exception
            ' The edit group stays enabled so the user can correct the entry and save again.
            MsgBox("Kayıt Başarısız !" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "Hata !")
            btnkaydet.Enabled = True
            GroupSet1.Enabled = True
        End Try
    End Sub

    Sub listeyukle()
        lv1.Items.Clear()
        ingCount = 0
        Try
            ' Sorting by subesira is what lets texttemizle treat the last item as the highest
            ' order number.
            CmdAc2 = New OleDb.OleDbCommand("Select * From TBL_FRMSBE where fids = ? order by subesira", conAC)
            CmdAc2.Parameters.AddWithValue("@fids", lblfirmano.Text)
            DreadAC2 = CmdAc2.ExecuteReader()
            Do While DreadAC2.Read
                ' The item text is the name, sub-item 1 the order number and sub-item 2 the
                ' status. The other handlers read these positions.
                lv1.Items.Add(DreadAC2.Item("subead").ToString(), 0)
                lv1.Items(ingCount).SubItems.Add(DreadAC2.Item("subesira").ToString())
                lv1.Items(ingCount).SubItems.Add(DreadAC2.Item("subeakt").ToString())
                ingCount = ingCount + 1
            Loop
            DreadAC2.Close()
            CmdAc2.Dispose()
        Catch ex As Exception
            ' On error the rows read so far stay in the list, and the reader and command are still
            ' closed.
            If DreadAC2 IsNot Nothing Then DreadAC2.Close()
            If CmdAc2 IsNot Nothing Then CmdAc2.Dispose()
        End Try
        tl_mesaj.Text = lv1.Items.Count & " Tanım Listelendi."
    End Sub

    Sub subsecildimi()
        Try
            ' Reading the first selected item throws when nothing is selected, and the catch then
            ' records that there is no selection.
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

    Private Sub cmmsubdurumdeg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmsubdurumdeg.Click
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        subsecildimi()
        If mm = 0 Then
            MsgBox("Şube Seçiniz !", MsgBoxStyle.Exclamation) : Exit Sub
        End If

        ans = MsgBox("Şube Durumu Değiştirilecek..", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
        If ans = vbNo Then Exit Sub
        ' "*1" turns the status text into a number: "0" makes the branch active, and any other
        ' value, such as "1", sets it back to normal.
        If lv1.SelectedItems(0).SubItems.Item(2).Text * 1 = 0 Then
            ' Rows are matched by firm number, branch name and order number, so only the chosen
            ' branch is changed.
            push_firdurum(True, lblfirmano.Text, lv1.SelectedItems(0).Text, lv1.SelectedItems(0).SubItems(1).Text)
        Else
            push_firdurum(False, lblfirmano.Text, lv1.SelectedItems(0).Text, lv1.SelectedItems(0).SubItems(1).Text)
        End If
    End Sub

    ''' <summary>
    ''' The flag only picks the literal 1 or 0 in the SQL. The three parameters fill the
    ''' placeholders in order.
    ''' </summary>
    Sub push_firdurum(ByVal aktifmi_ As Boolean, ByVal fids_ As String, ByVal subead_ As String, ByVal subesira_ As String)
        If aktifmi_ = True Then
            a1sql = "UPDATE TBL_FRMSBE SET subeakt = 1 where fids = ? and subead = ? and subesira = ?"
        Else
            a1sql = "UPDATE TBL_FRMSBE SET subeakt = 0 where fids = ? and subead = ? and subesira = ?"
        End If
        Try
            cmdACDEL = New OleDb.OleDbCommand(a1sql, conAC)
            cmdACDEL.Parameters.AddWithValue("@fids", fids_)
            cmdACDEL.Parameters.AddWithValue("@subead", subead_)
            cmdACDEL.Parameters.AddWithValue("@subesira", subesira_)
            cmdACDEL.ExecuteNonQuery()
            MsgBox("Durum Değiştirildi !", MsgBoxStyle.OkOnly)
            listeyukle()
        Catch ex As Exception
            ' On failure the list is not reloaded, so it keeps showing the old status.
            MsgBox("Durum Değiştirilemedi !" & vbCrLf & Err.Description, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Private Sub cmmsubesil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmsubesil.Click
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        subsecildimi()
        If mm = 0 Then
            MsgBox("Şube Seçiniz !", MsgBoxStyle.Exclamation) : Exit Sub
        End If

        ans = MsgBox("Şube Silinecek..", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
        If ans = vbNo Then Exit Sub
        Try
            ' Deletion matches the same way, so another branch of the same name under one firm stays.
            cmdACDEL = New OleDb.OleDbCommand("delete from TBL_FRMSBE where fids = ? and subead = ? and subesira = ?", conAC)
            cmdACDEL.Parameters.AddWithValue("@fids", lblfirmano.Text)
            cmdACDEL.Parameters.AddWithValue("@subead", lv1.SelectedItems(0).Text)
            cmdACDEL.Parameters.AddWithValue("@subesira", lv1.SelectedItems(0).SubItems(1).Text)
            cmdACDEL.ExecuteNonQuery()
            MsgBox("Silme Başarılı !", MsgBoxStyle.OkOnly)
        Catch ex As Exception
            MsgBox("Silme Başarısız !" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "Hata !")
        End Try
        ' This runs whether or not the delete worked. The order box is refilled from the list as
        ' it stood before the reload, and xyeniset computes it again when the new button is
        ' pressed.
        texttemizle()
        listeyukle()
    End Sub
End Class
