' Sets up a form that shows one record's stock lines and, in a second view, an acceptance panel
' with a timestamped message log. belirle stores the record id, cashier and till in labels, then
' calls vrdbilgial and vrdislemdoldur. stoksatislaryukle builds its query filter from those
' labels, and kabulmenu takes the cashier from them. On load the form lays out its panels and
' starts in the first view through ilkmenu. kabulmenu switches to the acceptance view, reloads
' both stock lists and logs a waiting message. Queries go through the shared variables sqlex,
' cmd2, dread2 and conS.
Imports IXVOZA.Modgenel
Imports System.Data.SqlClient
Partial Public Class frm_mavardislem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts GroupKabul and TabC1 in GroupBox1's column, with GroupKabul at GroupBox3's top, so the
    ''' two views share one area; ilkmenu then hides both. cmbkasa is cleared before cmb_yukleKasa
    ''' gets it.
    ''' </summary>
    Private Sub frm_mavardislem_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 514
        Me.Height = 582
        GroupKabul.Left = GroupBox1.Left
        GroupKabul.Width = GroupBox1.Width
        GroupKabul.Top = GroupBox3.Top
        TabC1.Left = GroupBox1.Left
        TabC1.Width = GroupBox1.Width
        TabC1.Top = 169
        cmbkasa.Items.Clear()
        cmb_yukleKasa(cmbkasa)
        ilkmenu()
    End Sub
    Public Sub cemesajekle(ByVal mesaj_ As String)
        ' The time of day is cut to its first eight characters, so 14:05:09.1234567 becomes
        ' 14:05:09. If scrolling to the new line fails, the error is ignored.
        lvkm.Items.Add(Now.TimeOfDay.ToString.Substring(0, 8) & "  >" & mesaj_)
        Try
            lvkm.Items(lvkm.Items.Count - 1).EnsureVisible()
        Catch ex As Exception

        End Try
    End Sub
    Sub ilkmenu()
        GroupKabul.Visible = False
        TabC1.Visible = False
        cmkaismenu.Enabled = True
        ' Restores GroupBox2 to 238, the height that kabulmenu shrinks to 68.
        GroupBox2.Height = 238
    End Sub
    Public Sub stoksatislaryukle()
        lvsi.Items.Clear()
        ' ingSount indexes the item just added, so it must start at 0 together with the cleared
        ' list. Otherwise SubItems would go on the wrong row.
        ingSount = 0
        ' The branch number from the MDI parent's label is written into the SQL text. mvrksaid is
        ' the till label joined to the record id label, so till 3 and id 15 give 315.
        sqlex = "SELECT *  From tbl_mrkdetdet where sbid =" & CInt(My.Forms.MDI1.lb_sube.Text * 1) & " and mvrksaid =@mvrksaid order by saia,detkod"
        Try
            cmd2 = New SqlCommand(sqlex, conS)
            cmd2.Parameters.AddWithValue("@mvrksaid", lblkasa.Text & lblvrdid.Text)
            dread2 = cmd2.ExecuteReader

            While dread2.Read = True
                lvsi.Items.Add(dread2.Item("detgrup").ToString, 0)
                lvsi.Items(ingSount).SubItems.Add(dread2.Item("detkod").ToString)
                lvsi.Items(ingSount).SubItems.Add(dread2.Item("detad").ToString)
                ' The "* 1" turns the text into a number. A null column gives "", which fails to
                ' convert and jumps to the Catch, which shows the error. Rows read before that stay
                ' in the list, and later rows are not loaded.
                lvsi.Items(ingSount).SubItems.Add(dread2.Item("detmiktar").ToString * 1)
                lvsi.Items(ingSount).SubItems.Add(dread2.Item("detbirimfiyat").ToString * 1)
                lvsi.Items(ingSount).SubItems.Add(dread2.Item("dettutar").ToString * 1)
                lvsi.Items(ingSount).SubItems.Add(dread2.Item("detguncelal").ToString * 1)
                lvsi.Items(ingSount).SubItems.Add(dread2.Item("saia").ToString)
                ingSount += 1
            End While
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            If dread2 IsNot Nothing Then dread2.Close()
            If cmd2 IsNot Nothing Then cmd2.Dispose()
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
        ' Fills lvvs with each distinct detkod for the same record, in code order. Errors from
        ' this query are not shown.
        lvvs.Items.Clear()
        sqlex = "SELECT detkod From tbl_mrkdetdet where sbid =" & CInt(My.Forms.MDI1.lb_sube.Text * 1) & " and mvrksaid =@mvrksaid group by detkod order by detkod"
        Try
            cmd2 = New SqlCommand(sqlex, conS)
            cmd2.Parameters.AddWithValue("@mvrksaid", lblkasa.Text & lblvrdid.Text)
            dread2 = cmd2.ExecuteReader
            While dread2.Read = True
                lvvs.Items.Add(dread2.Item("detkod").ToString)
            End While
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            dread2.Close()
            cmd2.Dispose()
        End Try
    End Sub
    Sub kabulmenu()
        ' Closes the list form if it is open before entering the acceptance view.
        If frm_mavardisliste.Visible = True Then
            frm_mavardisliste.Close()
        End If
        lvkm.Items.Clear()
        TabC1.Visible = True
        rd1.Checked = True
        cmbkart.Items.Clear()
        cmbkart.Items.Add(lblkasiyer.Text)
        cmbkart.SelectedIndex = 0
        stoksatislaryukle()
        cemesajekle("Hesap Kabulü Bekleniyor..")
        GroupKabul.Visible = True
        cmkaismenu.Enabled = False
        ' Shrinks GroupBox2 to make room for the acceptance panel; ilkmenu sets it back to 238.
        GroupBox2.Height = 68
        Try
            dtkaptarih.Focus()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btn_kapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_kapat.Click
        xmesaj(Me.Text, "Kapatıldı", False)
        Me.Close()
    End Sub
    Public Sub belirle(ByVal vrd_id_ As String, ByVal kasiyer_ As String, ByVal kasa_ As String)
        lblvrdid.Text = vrd_id_
        lblkasiyer.Text = kasiyer_
        lblkasa.Text = kasa_
        vrdbilgial()
        vrdislemdoldur()
    End Sub
End Class
