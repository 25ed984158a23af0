Imports System.Data.SqlClient
Public Class frm_povardpersatdag
    Dim ingCount As Integer
    Dim topsayacli As String
    Private Sub frm_povardpersatdag_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Width = 424
        Me.Height = 352
    End Sub
    ''' <summary>
    ''' Called by the opener before the form is used: it stores the shift id and the incoming
    ''' metered total, loads the staff rows and selects the first person; the Try swallows the error
    ''' raised when the list came back empty and index 0 does not exist.
    ''' </summary>
    Public Sub belirle(ByVal vrdadaid_ As String, ByVal gerceksayaclisatis_ As String)
        lblvrdadaid.Text = vrdadaid_
        lblgelensayacli.Text = paraformat(gerceksayaclisatis_, "2", True)
        perdoldur()
        Try
            cmbpers.SelectedIndex = 0
            cmbpers.Focus()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds both lists from one reader, so the combo index and the list row index always refer
    ''' to the same person; btnekle_Click relies on this. ingCount is the index of the row just
    ''' added, used to attach its sub-items.
    ''' </summary>
    Sub perdoldur()
        lv1.Items.Clear()
        cmbpers.Items.Clear()
        ingCount = 0
        ' The branch number from the main form goes into the SQL text, while the shift id is
        ' passed as a parameter.
        sqlex = "SELECT *  From tbl_pvrdprs where sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and pvradaid = @pvradaid order by prsad"
        Try
            cmd2 = New SqlClient.SqlCommand(sqlex, conS)
            cmd2.Parameters.AddWithValue("@pvradaid", lblvrdadaid.Text)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read
                cmbpers.Items.Add(dread2("prsad").ToString)
                lv1.Items.Add(dread2("prskod").ToString, 0)
                lv1.Items(ingCount).SubItems.Add(dread2("prsad").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("xsayacli").ToString, "2", True))
                ingCount += 1
            Loop
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            If dread2 IsNot Nothing Then dread2.Close()
            If cmd2 IsNot Nothing Then cmd2.Dispose()
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
        ' The totals are only recalculated after a load that succeeded.
        lihesapla()
        tl_mesaj.Text = lv1.Items.Count & " Vardiya Personeli Listelendi."
    End Sub
    ''' <summary>
    ''' Sums column 2 of every row into topsayacli, then sets remaining as incoming minus total,
    ''' clamped at 0. For example, incoming 1000 with rows 300 and 450 gives total 750 and remaining
    ''' 250; rows totalling 1200 give -200, shown as 0. With no rows it exits early and leaves both
    ''' labels unchanged.
    ''' </summary>
    Sub lihesapla()
        topsayacli = "0"
        If lv1.Items.Count = 0 Then Exit Sub
        For ilk = 0 To lv1.Items.Count - 1
            topsayacli = topsayacli * 1 + lv1.Items(ilk).SubItems(2).Text * 1
        Next
        lbltoplamsayacli.Text = paraformat(topsayacli, "2", True)
        lblkalan.Text = lblgelensayacli.Text * 1 - lbltoplamsayacli.Text * 1
        If lblkalan.Text * 1 < 0 Then lblkalan.Text = "0"
    End Sub
    Private Sub cmbpers_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbpers.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txttutar.SelectAll()
            txttutar.Focus()
        End If
    End Sub
    Private Sub txttutar_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txttutar.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            btnekle.Focus()
        End If
        ' Only digits, backspace and the comma decimal separator get through. Enter is also
        ' blocked here because it is not a digit.
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = (Chr(Keys.Back)) Then
                If Not e.KeyChar = Chr(44) Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub btnekle_Click(sender As System.Object, e As System.EventArgs) Handles btnekle.Click
        If cmbpers.Text = "" Then
            MsgBox("Personel Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' When the amount check returns 0, the box is reset to "0" before it is written to the
        ' row.
        mm = rakamkontrol(txttutar.Text, False)
        If mm = 0 Then txttutar.Text = "0"
        If lv1.Items.Count = 0 Then
            MsgBox("Liste Boş !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        btnekle.Enabled = False
        ' This writes to at most one row, since the combo and the list share their order.
        For i = 0 To lv1.Items.Count - 1
            ' Rows are matched by the selected position, or by name when nothing is selected.
            If i = cmbpers.SelectedIndex OrElse (cmbpers.SelectedIndex < 0 AndAlso lv1.Items(i).SubItems(1).Text = cmbpers.Text) Then
                lv1.Items(i).SubItems(2).Text = paraformat(txttutar.Text, "2", False)
            End If
        Next
        Try
            txttutar.Text = ""
            ' Moving past the last person throws, and that shows the end-of-list message instead.
            cmbpers.SelectedIndex = cmbpers.SelectedIndex + 1
        Catch ex As Exception
            MsgBox("Liste Sonu !")
        End Try
        btnekle.Enabled = True
        lihesapla()
        ' Prefills the next person's amount with what is still unassigned, for example 250 in the
        ' case above.
        txttutar.Text = paraformat(lblkalan.Text, "2", True)
        Try
            cmbpers.Focus()
        Catch
        End Try

    End Sub

    Private Sub cmbpers_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbpers.SelectedIndexChanged

    End Sub

    Private Sub btnkaydet_Click(sender As System.Object, e As System.EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub
    Sub kayitislemler()
        If lv1.Items.Count = 0 Then
            MsgBox("Liste Boş !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' A difference between the incoming and entered totals only asks for confirmation; saving
        ' can still go ahead.
        If lblgelensayacli.Text * 1 - lbltoplamsayacli.Text * 1 <> 0 Then
            ans = MsgBox("Sayaçlı Satışlar ve Girişler Birbirini Tutmuyor !" & vbCrLf & "Bu Şekilde Kaydedilsin mi ?", MsgBoxStyle.Question + vbYesNo, "Onay")
            If ans = vbNo Then Exit Sub
        End If
        btnkaydet.Enabled = False
        cmm_kaydet.Enabled = False
        ' Saves one entry per row: the shift id, the staff code held in the item text, and that
        ' row's amount. The form then closes without any error handling around these calls.
        For k1 = 0 To lv1.Items.Count - 1
            push_vrd_prsSayacSat(lblvrdadaid.Text, lv1.Items(k1).Text, lv1.Items(k1).SubItems(2).Text * 1)
        Next
        MsgBox("Kayıt Başarılı !")
        Close()
    End Sub

    ''' <summary>
    ''' The menu command uses the same save path as the button.
    ''' </summary>
    Private Sub cmm_kaydet_Click(sender As System.Object, e As System.EventArgs) Handles cmm_kaydet.Click
        kayitislemler()
    End Sub
End Class
