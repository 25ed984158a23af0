' Lets the user browse account records through a tree of groups and their classes plus a tree of
' balance filters, or search them by a chosen field, and hands each built query in sqlex to
' listedoldur. On load, filtreyukle first restores the saved window bounds and column widths from
' the per-user registry key, then fills both trees from tbl_chgrp and tbl_chsnf. On close,
' lisayarkaydet writes those settings back. Group and class loading share the module-level cmd3
' and dread3 on conS, while the plate lookup uses the shared cmd2 and dread2.
Partial Public Class frm_chliste
    Inherits System.Windows.Forms.Form

    Private Sub frm_chliste_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        lisayarkaydet()
    End Sub

    Private Sub frm_chliste_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The menu item cmmseckasms is usable only when that file exists on this machine, and the
        ' check runs once per form load.
        If IO.File.Exists("C:\Priretia\IXVOZA\PRIRETIA\S033.txt") Then cmmseckasms.Enabled = True Else cmmseckasms.Enabled = False
        ' filtreyukle also restores the saved layout through lisayaroku before it fills the trees.
        filtreyukle()
        aramakrityukle()
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", False)
        ' Closing raises FormClosed, which still offers to save the layout after this message.
        Me.Close()
    End Sub

    Sub aramakrityukle()
        cmbara.Items.Clear()
        cmbara.Items.Add("C/H Ad-Ünvan")
        cmbara.Items.Add("C/H Kodu")
        cmbara.Items.Add("Otomasyon Kodu")
        cmbara.Items.Add("Özel Kod")
        cmbara.Items.Add("Plaka")
        ' Index 0 makes the name field the default. aramaemri compares against these exact texts,
        ' so an item renamed here must be renamed there too.
        cmbara.SelectedIndex = 0
    End Sub
    Sub lisayarkaydet()
        ' When lbllivarsa reads 1 the user is asked first, and a No answer leaves the stored
        ' settings unchanged. Otherwise they are saved without asking.
        If lbllivarsa.Text = "1" Then
            ans = MsgBox("Liste Ayarını Varsayılan Olarak Değiştirdiniz. Bu Şekilde Kaydedilsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
            If ans = vbNo Then Exit Sub
        End If
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Priretia_IXVOZA\" & MDI1.lb_kullanici.Text, "CHLSW", Me.Width)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Priretia_IXVOZA\" & MDI1.lb_kullanici.Text, "CHLHI", Me.Height)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Priretia_IXVOZA\" & MDI1.lb_kullanici.Text, "CHLLF", Me.Left)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Priretia_IXVOZA\" & MDI1.lb_kullanici.Text, "CHLTP", Me.Top)
            ' CHSTS set to 01 marks that column widths were stored, and lisayaroku checks it
            ' before reading them back.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Priretia_IXVOZA\" & MDI1.lb_kullanici.Text, "CHSTS", "01")
            For i = 0 To (Me.lv1.Columns.Count - 1)
                ' Widths go under a CHSTS subkey with value names 0, 1, 2 and so on. Trim is
                ' needed because Str puts a leading space before a positive number, e.g. Str(3)
                ' gives " 3".
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Priretia_IXVOZA\" & MDI1.lb_kullanici.Text & "\CHSTS", Trim(Str(i)), lv1.Columns(i).Width)
            Next
        Catch ex As Exception
            ' Any registry failure stops the remaining writes, so some values may already be
            ' stored.
            xmesaj(Me.Text, "Liste Ayarları Kaydedilemedi !", True)
        End Try
    End Sub
    Sub lisayaroku()
        Try
            ' Missing values fall back to the given defaults, which are below 200 for width and
            ' height, so a user with no saved layout keeps the designer size.
            widdd = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Priretia_IXVOZA\" & MDI1.lb_kullanici.Text, "CHLSW", "50")
            heiii = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Priretia_IXVOZA\" & MDI1.lb_kullanici.Text, "CHLHI", "50")
            lefff = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Priretia_IXVOZA\" & MDI1.lb_kullanici.Text, "CHLLF", "10")
            toppp = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Priretia_IXVOZA\" & MDI1.lb_kullanici.Text, "CHLTP", "10")
            If widdd = "" Then Exit Sub
            ' Multiplying by 1 turns the stored text into a number. A saved width of 150 or height
            ' of 180 makes the whole restore skip, column widths included.
            If widdd * 1 < 200 Or heiii * 1 < 200 Then Exit Sub
            Me.Width = widdd * 1
            Me.Height = heiii * 1
            Me.Left = lefff * 1
            Me.Top = toppp * 1
            lsavarmi = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Priretia_IXVOZA\" & MDI1.lb_kullanici.Text, "CHSTS", "00")
            If lsavarmi = "01" Then
                For i = 0 To (Me.lv1.Columns.Count - 1)
                    ' Each column i reads value name i, and a missing one gives width 10.
                    lv1.Columns(i).Width = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Priretia_IXVOZA\" & MDI1.lb_kullanici.Text & "\CHSTS", Trim(Str(i)), "10")
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub
    Sub filtreyukle()
        lisayaroku()
        tv1.Nodes.Clear()
        tv2.Nodes.Clear()
        ' These node texts are the exact strings listeyukle compares against to choose its balance
        ' condition, so the two must stay in step. All of them use image index 7.
        tv2.Nodes.Add("ek0", "..Tüm Hesaplar", 7)
        tv2.Nodes.Add("ek1", "..Borçlu Hesaplar", 7)
        tv2.Nodes.Add("ek2", "..Alacaklı Hesaplar", 7)
        tv2.Nodes.Add("ek3", "..Bakiyeli Hesaplar", 7)
        tv2.Nodes.Add("ek4", "..Bakiyesiz Hesaplar", 7)
        tv2.Nodes.Add("ek5", "..Durağan Hesaplar (30)", 7)
        tv2.Nodes.Add("ek6", "..Bakiye > 5000", 7)
        tv2.Nodes.Add("ek7", "..Bakiye < 100", 7)
        jsira = 1
        ' Groups and classes are added only after both trees are cleared, so reloading does not
        ' duplicate nodes.
        gruplaryukle()
        If tv1.Nodes.Count > 0 Then
            For q = 0 To (tv1.Nodes.Count - 1)
                ' A group with no classes throws here. Each group has its own Try, so
                ' expansion goes on with the later groups.
                Try
                    tv1.Nodes(q).Nodes(0).EnsureVisible()
                Catch ex As Exception
                End Try
            Next
        End If

        Try
            ' Selects the first class of the first group. If that group has no classes, the group
            ' itself is selected, and with no groups nothing is selected.
            tv1.SelectedNode = tv1.Nodes(0).Nodes(0)
        Catch ex As Exception
            Try
                tv1.SelectedNode = tv1.Nodes(0)
            Catch ex1 As Exception
            End Try
        End Try

        Try
            ' Defaults the balance filter to the first node, the all-accounts entry.
            tv2.SelectedNode = tv2.Nodes(0)
        Catch ex As Exception

        End Try
    End Sub
    Sub gruplaryukle()
        ' gusay counts the groups read, so a failed or empty query skips loading classes.
        gusay = 0
        Try
            cmd3 = New SqlClient.SqlCommand("Select ch_grp From tbl_chgrp order by ch_grp", conS)
            dread3 = cmd3.ExecuteReader
            Do While dread3.Read
                gusay = gusay + 1
                ' The group name serves as both node key and text, with image index 3.
                tv1.Nodes.Add(dread3.Item("ch_grp").ToString, dread3.Item("ch_grp").ToString, 3)
            Loop
            ' The reader is closed before the class loop because siniflaryukle reassigns the same
            ' shared cmd3 and dread3.
            dread3.Close()
            cmd3.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
            Try
                dread3.Close()
                cmd3.Dispose()
            Catch ex2 As Exception
                MsgBox(ex2.ToString)
            End Try
        End Try
        If gusay = 0 Then Exit Sub
        ' Each top-level node's index and text are passed on, so the classes land under the right
        ' group.
        For i = 0 To (tv1.Nodes.Count - 1)
            siniflaryukle(i, tv1.Nodes(i).Text)
        Next
    End Sub

    Sub siniflaryukle(ByVal sira_ As Integer, ByVal grup_ As String)
        ' sira_ must be a valid index into the top-level nodes of tv1, and grup_ is matched
        ' exactly against ch_grp.
        cnode = tv1.Nodes(sira_)
        Try
            cmd3 = New SqlClient.SqlCommand("Select ch_snf From tbl_chsnf where ch_grp = @grp order by ch_snf", conS)
            cmd3.Parameters.AddWithValue("@grp", grup_)
            dread3 = cmd3.ExecuteReader
            Do While dread3.Read
                cnode.Nodes.Add(dread3.Item("ch_snf").ToString, dread3.Item("ch_snf").ToString, 9)
            Loop
            dread3.Close()
            cmd3.Dispose()
        Catch ex As Exception
            dread3.Close()
            cmd3.Dispose()
        End Try
    End Sub

    Sub plakadankodgetir()
        sqlex = "Select * From tbl_chplaka where ch_plaka like @plaka"
        Try
            cmd2 = New SqlClient.SqlCommand(sqlex, conS)
            ' Matches any plate containing the typed text, e.g. 34 finds every plate with 34 in
            ' it. With no ORDER BY, which matching row supplies the code is not fixed.
            cmd2.Parameters.AddWithValue("@plaka", "%" + txtbul.Text + "%")
            dread2 = cmd2.ExecuteReader
            ' With no matching row, Read returns False and the Item call below throws. The Catch
            ' then sets the code to 0, which aramaemri treats as not found.
            dread2.Read()
            lblgekod.Text = dread2.Item("ch_kod").ToString
            dread2.Close()
            cmd2.Dispose()
        Catch ex As Exception
            lblgekod.Text = "0"
            dread2.Close()
            cmd2.Dispose()
        End Try
    End Sub

    Sub aramaemri()
        txtbul.Text = Trim(txtbul.Text)
        ' The text is trimmed first, so input made only of spaces is also rejected.
        If txtbul.Text = "" Then
            xmesaj(Me.Text, "Arama Metni Kısa", False)
            Exit Sub
        End If

        AramaTerimi = "Select * From tbl_chmst "
        If cmbara.Text = "C/H Kodu" Then
            ArananNe = " ch_kod "
        ElseIf cmbara.Text = "C/H Ad-Ünvan" Then
            ArananNe = " ch_ad "
        ElseIf cmbara.Text = "Otomasyon Kodu" Then
            ArananNe = " ch_ttskod "
        ElseIf cmbara.Text = "Özel Kod" Then
            ArananNe = " ozelkod1 "
        ElseIf cmbara.Text = "Plaka" Then
            plakadankodgetir()
            ' An empty code, from a matching row with a blank ch_kod, is also treated as not
            ' found.
            If lblgekod.Text = "0" Or lblgekod.Text = "" Then
                MsgBox("Kayıt Bulunamadı !", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' The found code replaces the search text, so it stays in the box. It is then matched
            ' exactly against ch_kod.
            txtbul.Text = lblgekod.Text
            ArananNe = " ch_kod "
            ' Single quotes are doubled so a name such as O'Neil stays one SQL string literal.
            ' Rows with sbid 999 are left out of every search.
            sqlex = AramaTerimi + " where sbid <> 999  and " + ArananNe + " = '" + txtbul.Text.Replace("'", "''") + "' order by ch_ad"
            listedoldur(True)
            Exit Sub
        End If

        ' The chosen column is matched as a contains search, e.g. the name text ali finds any
        ' ch_ad with ali anywhere in it, sorted by name.
        sqlex = AramaTerimi + " where sbid <> 999  and " + ArananNe + " like '%" + txtbul.Text.Replace("'", "''") + "%' order by ch_ad"
        listedoldur(True)
    End Sub

    Sub listeyukle()
        filgrup = "*"
        ordstr = "ch_ad"
        Try
            ' With no node selected, SelectedNode is Nothing and reading Text throws. The catch
            ' then sets * and the method stops at the check below.
            filt1 = tv1.SelectedNode.Text
        Catch ex As Exception
            filt1 = "*"
        End Try
        Try
            filt2 = tv2.SelectedNode.Text
        Catch ex As Exception
            filt2 = "..Bakiyesiz Hesaplar"
        End Try

        If filt1 = "*" Then
            MsgBox("Müşteri Grubu Tanımlayınız !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Try
            ' A top-level group node has no parent, so the failed read leaves * and only ch_grp is
            ' filtered. A class node yields its group from the parent, so both columns are
            ' filtered.
            filgrup = tv1.SelectedNode.Parent.Text
        Catch ex As Exception
            filgrup = "*"
        End Try
        If filgrup = "*" Then
            a1str = "Select * From tbl_chmst where ch_grp ='" & filt1.Replace("'", "''") & "'"
        Else
            a1str = "Select * From tbl_chmst where  ch_grp ='" & filgrup.Replace("'", "''") & "' and ch_snf ='" & filt1.Replace("'", "''") & "'"
        End If
        ' Each balance filter adds one condition and may change the sort, which defaults to ch_ad.
        If filt2 = "..Borçlu Hesaplar" Then
            a2str = " and bakiyech > 0 "
            ordstr = "bakiyech"
        ElseIf filt2 = "..Tüm Hesaplar" Then
            a2str = " and vadetur <> 99 "
        ElseIf filt2 = "..Alacaklı Hesaplar" Then
            a2str = " and bakiyech < 0 "
            ordstr = "bakiyech DESC"
        ElseIf filt2 = "..Bakiyeli Hesaplar" Then
            a2str = " and bakiyech <> 0 "
            ordstr = "bakiyech ASC"
        ElseIf filt2 = "..Bakiyesiz Hesaplar" Then
            a2str = " and bakiyech = 0 "
        ElseIf filt2 = "..Durağan Hesaplar (30)" Then
            ' Accounts with no transaction in the last 30 days.
            a2str = " and son_islemtar <= DATEADD(day, -30, GETDATE()) "
        ElseIf filt2 = "..Bakiye > 5000" Then
            a2str = " and bakiyech > 5000 "
            ordstr = "bakiyech ASC"
        ElseIf filt2 = "..Bakiye < 100" Then
            a2str = " and bakiyech < 100 "
            ordstr = "bakiyech ASC"
        End If
        ' For class X under group Y with the debtor filter, this gives Select * From tbl_chmst
        ' where  ch_grp ='Y' and ch_snf ='X' and bakiyech > 0 order by bakiyech.
        sqlex = a1str + a2str + " order by " + ordstr
        lblilk.Text = "1"
        listedoldur(True)
    End Sub
End Class
