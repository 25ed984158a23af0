''' <summary>
''' Lists rows of tbl_vosislem read over the SqlClient connection and lets the user move checked
''' rows whose status is Bekleyen into the calling shift, or start a transfer to another company.
''' Another form calls belirle with its origin, shift id and name; these go into hidden labels, and
''' the list loads for the chosen status. The refresh button reloads the list limited to the picked
''' date range. aktarvrd, reached from a button and a menu item, runs only when the origin label is
''' VRD, while the company transfer panel runs only when it is not. Company names and connection
''' settings are read from TBL_FRMSET over the OleDb connection.
''' </summary>
Public Class frm_voshavuz


    ''' <summary>
    ''' Index of the list row just added in listeyukle; it matches lv1's item index only because the
    ''' list is cleared and this is reset to 0 before each load.
    ''' </summary>
    Private ingCount As Decimal
    Dim sqlscr1 As String

    ''' <summary>
    ''' Values for one row's save call in aktarvrd; slots 2 and 3 are reset to placeholders for
    ''' every row, and slot 1 takes the row's product.
    ''' </summary>
    Dim gelkod1 As String
    Dim gelkod2 As String
    Dim gelkod3 As String
    Dim gelmik1 As String
    Dim gelmik2 As String
    Dim gelmik3 As String
    Dim gelbrf1 As String
    Dim gelbrf2 As String
    Dim gelbrf3 As String
    Dim gelprskod As String
    Dim gelfisno As String

    ''' <summary>
    ''' Shared by firmalaryukle and firmaconoku, so one must close its reader before the other runs.
    ''' </summary>
    Private CmdAc2 As OleDb.OleDbCommand
    Private DreadAC2 As OleDb.OleDbDataReader

    Private Sub frm_voshavuz_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Width = 1024
        Me.Height = 605


        cmbtur.Items.Clear()
        cmbtur.Items.Add("Bekleyen")
        cmbtur.Items.Add("Aktarılan -VRD")
        cmbtur.Items.Add("Aktarılan -FRM")
        cmbtur.SelectedIndex = 0

        GroupTran.Visible = False


        'tarihleri ilklendir
        Try
            ' The string is implicitly converted to a date; if that fails, dt2 keeps its designer
            ' value, and the next step still derives dt1 from whatever dt2 holds.
            dt2.Value = Date.Today.ToShortDateString & " 23:59"
        Catch ex As Exception

        End Try


        Try
            ' With dt2 at 23:59 today, dt1 becomes 23:58:59 thirty days earlier; refresh then
            ' searches from the start of that day.
            dt1.Value = dt2.Value.AddDays(-30).AddSeconds(-1)
        Catch ex As Exception

        End Try
        ' Filled last so the company combo is ready before the transfer panel can be opened.
        firmalaryukle()

    End Sub
    Sub firmalaryukle()
        cmbfirma.Items.Clear()
        Try
            ' Only companies with fakt = 1 are offered, sorted by title; with no rows, setting
            ' SelectedIndex to 0 throws and the empty catch leaves the combo blank, which Button1
            ' then rejects.
            CmdAc2 = New OleDb.OleDbCommand("Select funvan From TBL_FRMSET where fakt =1  order by funvan", conAC)
            DreadAC2 = CmdAc2.ExecuteReader
            Do While DreadAC2.Read
                cmbfirma.Items.Add(DreadAC2.Item("funvan").ToString)
            Loop
            DreadAC2.Close()
            CmdAc2.Dispose()
        Catch ex As Exception
            DreadAC2.Close()
            CmdAc2.Dispose()
        End Try
        Try
            cmbfirma.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı.", False)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Unlike the refresh button, this first load has no date limit and returns every row with the
    ''' chosen status.
    ''' </summary>
    Public Sub belirle(ByVal nerden_ As String, ByVal vrdid_ As String, ByVal ada_ As String)
        'hangi formdan geldiğini bellle
        lblnerden.Text = nerden_
        lblvrdid.Text = vrdid_
        lblada.Text = ada_

        If chktum.Checked = True Then
            sqlscr1 = "Select * From tbl_vosislem where durum ='" & cmbtur.Text & "'  order by tarih"
        Else
            ' The branch text is multiplied by 1 to force a number, Str adds a leading space for
            ' positive values, and Trim drops it: "05" becomes 5, then " 5", then "5".
            sqlscr1 = "Select * From tbl_vosislem where terminal ='" & Trim(Str(MDI1.lb_sube.Text * 1)) & "'  and durum ='" & cmbtur.Text & "' order by tarih"
        End If

        listeyukle(sqlscr1)
    End Sub

    ''' <summary>
    ''' Column order here fixes the SubItems indexes used elsewhere: index 0 is ch_kod, 5 tarih, 6
    ''' fisno, 7 personel, 9 stokkod, 10 stokad, 11 miktar, 12 bfiyat, 13 tutar, 15 durum, 18
    ''' isl_crt, 19 aciklama.
    ''' </summary>
    Public Sub listeyukle(ByVal sktipr_ As String)

        lv1.Items.Clear()

        ingCount = 0
        Try
            cmd2S = New SqlClient.SqlCommand(sktipr_, conS)
            dread2S = cmd2S.ExecuteReader

            Do While dread2S.Read = True

                lv1.Items.Add(dread2S.Item("ch_kod").ToString, 0)

                lv1.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add(dread2S.Item("ch_ad").ToString)
                lv1.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add(dread2S.Item("kartno").ToString)
                lv1.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add(dread2S.Item("plaka").ToString)
                lv1.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add(dread2S.Item("kullanici").ToString)
                ' tarih is cut to its first 16 characters and isl_crt to its first 10; a shorter
                ' or null value is shown whole.
                lv1.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add(Strings.Left(dread2S.Item("tarih").ToString, 16))
                lv1.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add(dread2S.Item("fisno").ToString)
                lv1.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add(dread2S.Item("personel").ToString)

                lv1.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add(dread2S.Item("odeme").ToString)
                lv1.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add(dread2S.Item("stokkod").ToString)
                lv1.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add(dread2S.Item("stokad").ToString)

                ' Quantity and unit price pass through paraformat with "3" and False, while tutar
                ' and tahsilat use "2" and True.
                lv1.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add(paraformat(dread2S.Item("miktar").ToString, "3", False))
                lv1.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add(paraformat(dread2S.Item("bfiyat").ToString, "3", False))
                lv1.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add(paraformat(dread2S.Item("tutar").ToString, "2", True))

                lv1.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add(dread2S.Item("terminal").ToString)
                lv1.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add(dread2S.Item("durum").ToString)
                lv1.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add(paraformat(dread2S.Item("tahsilat").ToString, "2", True))
                lv1.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add(dread2S.Item("sbid").ToString)
                lv1.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add(Strings.Left(dread2S.Item("isl_crt").ToString, 10))

                lv1.Items.Item(Convert.ToInt32(ingCount)).SubItems.Add(dread2S.Item("aciklama").ToString)


                ingCount += 1
            Loop


            dread2S.Close()
            cmd2S.Dispose()

            ' Reached only when every row loaded; on an error the partly filled list stays and a
            ' message box shows the error.
            tl_mesaj.Text = lv1.Items.Count & " İşlem "
        Catch ex As Exception
            If dread2S IsNot Nothing Then dread2S.Close()
            cmd2S.Dispose()
            MessageBox.Show(ex.Message, Me.Text)
        End Try

    End Sub

    ''' <summary>
    ''' For each checked row whose status is Bekleyen, saves a header, then a detail line, then
    ''' marks the row transferred, and finally refreshes the calling form and closes.
    ''' </summary>
    Public Sub aktarvrd()
        If lblnerden.Text <> "VRD" Then
            MsgBox("VOS Havuzu Vardiyadan Yönlendirilmemiş !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If lv1.Items.Count = 0 Then
            MsgBox("Seçim Yapınız !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        'vrd  bekleyenleri işaretle
        'Bekleyenler dışındaki checked ları kaldır
        For k As Integer = 0 To lv1.Items.Count - 1
            ' Column 15 is durum, so rows with any other status are unchecked and are never
            ' written again.
            If lv1.Items.Item(k).SubItems(15).Text <> "Bekleyen" Then
                lv1.Items.Item(k).Checked = False
            End If
        Next

        'işaretli fiş varmı
        mm = 0
        ' Counts the rows still checked after that pass; none left stops before any write.
        For k As Integer = 0 To lv1.Items.Count - 1
            If lv1.Items.Item(k).Checked = True Then
                mm += 1
            End If
        Next

        If mm = 0 Then
            MsgBox("Durumu Bekleyen , Fiş Seçiniz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        ' Each pass sets the bar to the row index before the row is handled, so with 5 rows it
        ' moves through 0 to 4.
        prbar.Maximum = lv1.Items.Count
        Dim hataVar As Boolean = False
        ' Disabled to block a second run during the loop; nothing here enables them again because
        ' the form closes at the end.
        btnsecfisvrd.Enabled = False
        cmm_vardaktar.Enabled = False


        For k As Integer = 0 To lv1.Items.Count - 1
            prbar.Value = k
            With lv1.Items.Item(k)
                If .Checked = True Then

                    gelkod2 = "-"
                    gelmik2 = "0"
                    ' The placeholder price is written with a comma as its decimal separator.
                    gelbrf2 = "0,001"
                    gelkod3 = "-"
                    gelmik3 = "0"
                    gelbrf3 = "0,001"

                    gelkod1 = .SubItems(9).Text
                    gelmik1 = .SubItems(11).Text
                    gelbrf1 = .SubItems(12).Text

                    gelprskod = get_PRSkod_addan(.SubItems(7).Text)
                    gelfisno = .SubItems(6).Text
                    ' Reset before each save so a value left from the previous row cannot pass the
                    ' check below; a 0 after the call counts as failure.
                    int_vrd_vrsfisMST = 0
                    ' fisno is passed twice; the date given is the isl_crt column, already cut to
                    ' 10 characters when the list was built.
                    save_vrd_vrsfisMST(lblvrdid.Text, lblada.Text, gelprskod, .SubItems(7).Text, "C/H", .Text, .SubItems(1).Text, .SubItems(3).Text, .SubItems(19).Text, gelfisno, .SubItems(5).Text, .SubItems(18).Text.Substring(0, 10), .SubItems(13).Text, "0", "0", gelfisno, .SubItems(2).Text, gelkod1, gelmik1, gelbrf1, gelkod2, gelmik2, gelbrf2, gelkod3, gelmik3, gelbrf3)

                    If int_vrd_vrsfisMST = 0 Then
                        MsgBox("Fiş Kaydı Başarısız :" & gelfisno & vbNewLine & "Daha Fazla Bilgi İçin Log Dosyalarını Kontrol Edebilirsiniz.", MsgBoxStyle.Exclamation)
                        hataVar = True
                    Else
                        'SATIR YAZMA ISLEMI YAP
                        save_vrd_vrsdetay(lblvrdid.Text, lblada.Text, gelfisno, .SubItems(9).Text, .SubItems(10).Text, .SubItems(11).Text, .SubItems(12).Text, .SubItems(13).Text, .SubItems(12).Text, .SubItems(12).Text, "0", gelfisno, "A")

                        ' The new status matches the second cmbtur entry, and the key passed is
                        ' the shift name directly followed by the shift id.
                        push_vosfis_durum("Aktarılan -VRD", lblada.Text & lblvrdid.Text, gelfisno)
                    End If

                End If
            End With
        Next k

        ' A failed row does not stop the loop; the others are still written, and only this summary
        ' reports the failures.
        If hataVar Then
            MsgBox("Bazı Fişler Aktarılamadı !", MsgBoxStyle.Exclamation)
        Else
            MsgBox("Aktarım Başarılı !", MsgBoxStyle.Exclamation)
        End If

        If frm_povardveresiye.Visible = True Then
            frm_povardveresiye.vrsydoldur()
            frm_povardveresiye.listehesapla()
        End If

        Me.Close()

    End Sub

    Private Sub btnsecfisvrd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsecfisvrd.Click

        aktarvrd()

    End Sub


    ''' <summary>
    ''' The company transfer panel is refused for VRD origin, the mirror of the check in aktarvrd.
    ''' </summary>
    Private Sub cmmsecfisvozhavuz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmsecfisvozhavuz.Click
        If lblnerden.Text = "VRD" Then
            MsgBox("VOS Havuzu Vardiyadan Yönlendirilmiş." & vbNewLine & "VOS Havuzunu Ana Menüden Açarak, Fiş Transferi Yapabilirsiniz.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        GroupTran.Visible = True

        ' Locks the list and the other controls while the panel is open; Button2 restores exactly
        ' these.
        lv1.Enabled = False
        GroupBox1.Enabled = False
        btnyenile2.Enabled = False
        btnsecfisvrd.Enabled = False

        cmkaismenu.Enabled = False

        Try
            cmbfirma.Focus()
        Catch ex As Exception

        End Try



    End Sub

    Private Sub btnyenile2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyenile2.Click

        If dt1.Value > dt2.Value Then
            MsgBox("Başlangıç ve Bitiş Tarihlerini Kontrol Ediniz..", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If chktum.Checked = True Then
            ' Style 103 parses dd/mm/yyyy, so ToShortDateString must give a day-first date. The
            ' range runs from 00:00 on dt1's day up to, but not including, 00:00 on the day after
            ' dt2's day, so the time parts never matter.
            sqlscr1 = "Select * From tbl_vosislem where durum ='" & cmbtur.Text & "' and tarih >= convert(datetime,'" & dt1.Value.Date.ToShortDateString & " 00:00',103) and tarih < convert(datetime,'" & dt2.Value.Date.AddDays(1).ToShortDateString & " 00:00',103)  order by tarih"
        Else
            sqlscr1 = "Select * From tbl_vosislem where terminal ='" & Trim(Str(MDI1.lb_sube.Text * 1)) & "' and durum ='" & cmbtur.Text & "' and tarih >= convert(datetime,'" & dt1.Value.Date.ToShortDateString & " 00:00',103) and tarih < convert(datetime,'" & dt2.Value.Date.AddDays(1).ToShortDateString & " 00:00',103)  order by tarih"
        End If

        listeyukle(sqlscr1)

    End Sub

    Private Sub cmm_vardaktar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_vardaktar.Click
        aktarvrd()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        GroupTran.Visible = False

        lv1.Enabled = True
        GroupBox1.Enabled = True
        btnyenile2.Enabled = True
        btnsecfisvrd.Enabled = True

        cmkaismenu.Enabled = True

        Try
            lv1.Focus()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Checks run in order: a company, a non-empty list, at least one checked Bekleyen row,
    ''' readable settings, a different database, then a working connection; it then only shows a
    ''' message box.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        If cmbfirma.Text = "" Then
            MsgBox("Firma Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        If lv1.Items.Count = 0 Then
            MsgBox("Seçim Yapınız !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        'vrd  bekleyenleri işaretle
        'Bekleyenler dışındaki checked ları kaldır
        For k As Integer = 0 To lv1.Items.Count - 1
            If lv1.Items.Item(k).SubItems(15).Text <> "Bekleyen" Then
                lv1.Items.Item(k).Checked = False
            End If
        Next

        'işaretli fiş varmı
        mm = 0
        For k As Integer = 0 To lv1.Items.Count - 1
            If lv1.Items.Item(k).Checked = True Then
                mm += 1
            End If
        Next

        If mm = 0 Then
            MsgBox("Durumu Bekleyen , Fiş Seçiniz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' On failure firmaconoku blanks the server label, which the next check relies on.
        firmaconoku()
        If Label1_serv.Text = "" Then
            MsgBox("Firma bilgileri okunamadı !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The target database name is compared with the current one, so a company that points at
        ' the open database is refused.
        If Label1_vt.Text = MDI1.Labeldb.Text Then
            MsgBox("Aynı Firmaya Aktarım Yapılamaz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        sqlDBstart_VOSTERMINAL(Label1_serv.Text, Label1_vt.Text, Label1_kul.Text, Label1_sif.Text)
        If intconVOSbag = 0 Then
            MsgBox("Terminal Bağlantısı Kurulamadı !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        MsgBox("Bu İşlem için Servis Paketi-1'i Yüklemeniz Gerekmektedir !")

    End Sub

    ''' <summary>
    ''' The OleDb ? placeholder is positional, so the parameter name is not used and only its order
    ''' counts. The first row whose title matches is used; with none, Read returns False, reading a
    ''' column throws, and the catch blanks server and database.
    ''' </summary>
    Sub firmaconoku()

        Try
            CmdAc2 = New OleDb.OleDbCommand("Select * From TBL_FRMSET where funvan = ?", conAC)
            CmdAc2.Parameters.AddWithValue("@funvan", cmbfirma.Text)
            DreadAC2 = CmdAc2.ExecuteReader

            DreadAC2.Read()

            Label1_serv.Text = DreadAC2.Item("fserver").ToString
            Label1_vt.Text = DreadAC2.Item("fkatalog").ToString
            Label1_kul.Text = DreadAC2.Item("fkullanici").ToString
            Label1_sif.Text = DreadAC2.Item("fsifre").ToString
            DreadAC2.Close()
            CmdAc2.Dispose()
        Catch ex As Exception
            Label1_serv.Text = ""
            Label1_vt.Text = ""

            DreadAC2.Close()
            CmdAc2.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Chr(27) is Escape; marking it handled stops the list from also processing the key.
    ''' </summary>
    Private Sub lv1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lv1.KeyPress
        Select Case e.KeyChar
            Case Chr(27)    'ESC
                e.Handled = True
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Deletes by the selected row's fisno and ch_kod, then reloads with no date limit, so any
    ''' range picked with the refresh button is dropped.
    ''' </summary>
    Private Sub cmm_sil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_sil.Click

        mm = 0
        vofissecildimi()
        If mm = 0 Then
            Exit Sub
        End If

        delete_vosfis(lv1.SelectedItems(0).SubItems(6).Text, lv1.SelectedItems(0).Text, True)


        If chktum.Checked = True Then
            sqlscr1 = "Select * From tbl_vosislem where durum ='" & cmbtur.Text & "'  order by tarih"
        Else
            sqlscr1 = "Select * From tbl_vosislem where  terminal ='" & Trim(Str(MDI1.lb_sube.Text * 1)) & "' and durum ='" & cmbtur.Text & "'  order by tarih"
        End If

        listeyukle(sqlscr1)


    End Sub

    ''' <summary>
    ''' SelectedItems(0) throws when nothing is selected; the catch turns that into mm = 0, and mm =
    ''' 1 is set only after a successful read.
    ''' </summary>
    Sub vofissecildimi()
        Try
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub

End Class
