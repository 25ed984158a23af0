' Copies stock and stock-count data between the server database reached through conS and a SQL
' Server Compact file the user picks, so a handheld device can use it. The user chooses the file
' and a count, then connects; baglanti opens Conce, which stays open until the form closes.
' Button3 empties the device's tbl_stok and refills it from tbl_emtstk, and Button4 empties
' tbl_symdet and refills it with the chosen count's rows. btnsayoku loads the device's tbl_symdet
' into lv1, and btnsayaktar writes those rows back to tbl_emtsymdet and recomputes the count's
' totals.
Imports System.Data.SqlServerCe
Public Class frm_atimobil
    ''' <summary>
    ''' Replaced by a new connection on each baglanti call and closed in FormClosed; every Compact
    ''' command in the form runs on it.
    ''' </summary>
    Dim Conce As New SqlCeConnection
    Dim cmdCE1 As New SqlCeCommand
    Dim cmdCE2 As New SqlCeCommand
    Dim cmdCE3 As New SqlCeCommand
    Dim dreadCE1 As SqlCeDataReader
    ''' <summary>
    ''' sira is a String used as a numeric counter through implicit conversion, giving the row ids
    ''' written to tbl_stok.
    ''' </summary>
    Dim sira, strsql, b2sql As String
    Dim ingCount As Integer
    Dim cmdMR3 As SqlClient.SqlCommand
    ''' <summary>
    ''' Cleared before the write-back loop in btnsayaktar and set by update_sayimdetay when any row
    ''' update fails, so one bad row does not stop the rest.
    ''' </summary>
    Dim satirhata As Boolean

    ''' <summary>
    ''' Only the connection group starts enabled; the two work groups stay disabled until baglanti
    ''' succeeds.
    ''' </summary>
    Private Sub frm_atimobil_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 438
        Me.Height = 424
        GroupBox1.Enabled = True
        GroupISL1.Enabled = False
        GroupISL2.Enabled = False

        Mod_combo.cmb_emtsayimyukle(cmbsayim)
    End Sub

    Private Sub frm_atimobil_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Conce.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim filename, x As String
        filename = ""
        x = ""
        OpenFileDialog1.FileName = "Ati Mobil Data"
        OpenFileDialog1.Filter = "Resim dosyaları (*.SDF)|*.SDF"

        ' Cancelling leaves lbldroot, and so the file baglanti will open, unchanged.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If
        If OpenFileDialog1.FileName <> "" Then
            Try
                lbldroot.Text = OpenFileDialog1.FileName
            Catch
                lbldroot.Text = "D:\AtiMobil.sdf"
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The file path is taken from lbldroot. lblbag becomes "1" on success and "0" on failure, and
    ''' the transfer and read buttons refuse to run while it reads "0".
    ''' </summary>
    Sub baglanti()
        Try
            Conce = New SqlCeConnection("Data Source=" & lbldroot.Text)
            Conce.Open()
            MsgBox("Bağlantı Başarılı !")
            GroupISL1.Enabled = True
            GroupISL2.Enabled = True
            tsmesaj.Text = "Bağlantı Başarılı !"
            lblbag.Text = "1"
            GroupBox1.Enabled = False
        Catch ex As Exception
            lblbag.Text = "0"
            MsgBox("Bağlantı Başarısız !" & vbNewLine & lbldroot.Text)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' A count must be chosen before connecting, because the count transfer and the write-back
        ' both filter tbl_emtsymdet by cmbsayim.Text.
        If cmbsayim.Text = "" Then
            MsgBox("Sayım Seçimi !", vbExclamation)
            Exit Sub
        End If
        baglanti()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If lblbag.Text = "0" Then
            MsgBox("Bağlantı Yapınız !", vbExclamation)
            Exit Sub
        End If

        ' All work runs on the UI thread, so the buttons are disabled to block repeat clicks, and
        ' DoEvents lets the status text repaint before the long steps start.
        Button3.Enabled = False
        GroupISL1.Enabled = False
        GroupISL2.Enabled = False
        tsmesaj.Text = "Eski Stok Bilgisi Siliniyor.."
        System.Windows.Forms.Application.DoEvents()

        ' Deleting first makes tbl_stok hold only this transfer's rows, with ids restarting at 1.
        stoksilleri()
        System.Windows.Forms.Application.DoEvents()
        tsmesaj.Text = "Yeni Stok Bilgisi Aktarılıyor.."
        System.Windows.Forms.Application.DoEvents()

        stokaktarlar()

        Button3.Enabled = True
        GroupISL1.Enabled = True
        GroupISL2.Enabled = True
    End Sub

    Sub stokaktarlar()
        ' Rows with sbid 999 are skipped, and ordering by stk_ad fixes which item gets which id.
        sqlex = "Select * From tbl_emtstk where sbid <> 999 order by stk_ad"
        sira = "0"
        Try
            cmd2 = New SqlClient.SqlCommand(sqlex, conS)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read
                ' sira * 1 turns the string into a number: "0" gives 1 for the first row, 2 for
                ' the second, and so on.
                sira = sira * 1 + 1
                ' The server's alisfiyat goes into the device column bound to @satfiyat2. An
                ' insert that fails is reported inside eklecihazstok, and the loop goes on with
                ' the next row.
                eklecihazstok(sira * 1, dread2("barkod").ToString, dread2("stk_ad").ToString, dread2("vitrinmiktar").ToString, dread2("satisfiyat1").ToString, dread2("alisfiyat").ToString)
                tsmesaj.Text = dread2("stk_ad").ToString
            Loop
            dread2.Close()
            cmd2.Dispose()
            tsmesaj.Text = "Stoklar Aktarıldı !"
        Catch Hata As Exception
            tsmesaj.Text = "Stoklar Aktarım Sırasında Hata !"
            MsgBox(Err.Description)
            dread2.Close()
            cmd2.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Commas become dots, so a value such as "12,5" is sent as "12.5". Barcode and name are cut to
    ''' 25 and 50 characters. The INSERT names no columns, so the values must follow tbl_symdet's
    ''' column order: barcode, name, shown quantity, counted quantity.
    ''' </summary>
    Sub eklecihazsayim(ByVal xbarcod_ As String, ByVal xstname_ As String, ByVal xgorunen_ As String, ByVal xsayilan_ As String)
        xgorunen_ = Replace(xgorunen_, ",", ".")
        xsayilan_ = Replace(xsayilan_, ",", ".")
        If Len(xbarcod_) > 25 Then
            xbarcod_ = xbarcod_.Substring(0, 25)
        End If
        If Len(xstname_) > 50 Then
            xstname_ = xstname_.Substring(0, 50)
        End If
        strsql = "INSERT INTO tbl_symdet values (@xbarcod,@xstname,@xgorunen,@xsayilan)"
        Try
            cmdCE2 = New SqlCeCommand(strsql, Conce)
            cmdCE2.Parameters.AddWithValue("@xbarcod", xbarcod_)
            cmdCE2.Parameters.AddWithValue("@xstname", xstname_)
            cmdCE2.Parameters.AddWithValue("@xgorunen", xgorunen_)
            cmdCE2.Parameters.AddWithValue("@xsayilan", xsayilan_)
            cmdCE2.ExecuteNonQuery()
        Catch Hata As Exception
            MsgBox(Err.Description)
            xmesaj("INS CE tbl_symdet", Err.Description, False)
        End Try
    End Sub
    ''' <summary>
    ''' Only the name is cut, to 50 characters. The values follow tbl_stok's column order: id,
    ''' barcode, name, quantity, then the two prices, each with commas turned into dots.
    ''' </summary>
    Sub eklecihazstok(id_ As Integer, barkod_ As String, stokad_ As String, miktar_ As String, satfiyat_ As String, satfiyat2_ As String)
        If Len(stokad_) > 50 Then
            stokad_ = stokad_.Substring(0, 50)
        End If
        miktar_ = Replace(miktar_, ",", ".")
        satfiyat_ = Replace(satfiyat_, ",", ".")
        satfiyat2_ = Replace(satfiyat2_, ",", ".")
        strsql = "INSERT INTO tbl_stok values (@id,@barkod,@stokad,@miktar,@satfiyat,@satfiyat2)"
        Try
            cmdCE2 = New SqlCeCommand(strsql, Conce)
            cmdCE2.Parameters.AddWithValue("@id", id_)
            cmdCE2.Parameters.AddWithValue("@barkod", barkod_)
            cmdCE2.Parameters.AddWithValue("@stokad", stokad_)
            cmdCE2.Parameters.AddWithValue("@miktar", miktar_)
            cmdCE2.Parameters.AddWithValue("@satfiyat", satfiyat_)
            cmdCE2.Parameters.AddWithValue("@satfiyat2", satfiyat2_)
            cmdCE2.ExecuteNonQuery()
        Catch Hata As Exception
            MsgBox(Err.Description)
            xmesaj("INS CE tbl_stok", Err.Description, False)
        End Try
    End Sub
    Sub sayimsilleri()
        Try
            ' Removes every count row in the device file, not only rows of the chosen count.
            cmdCE1 = New SqlCeCommand("delete from tbl_symdet", Conce)
            cmdCE1.ExecuteNonQuery()
        Catch Hata As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Sub stoksilleri()
        Try
            cmdCE1 = New SqlCeCommand("delete from tbl_stok", Conce)
            cmdCE1.ExecuteNonQuery()
        Catch Hata As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If lblbag.Text = "0" Then
            MsgBox("Bağlantı Yapınız !", vbExclamation)
            Exit Sub
        End If

        Button4.Enabled = False
        GroupISL1.Enabled = False
        GroupISL2.Enabled = False
        tsmesaj.Text = "Eski Sayım Bilgisi Siliniyor.."
        System.Windows.Forms.Application.DoEvents()

        sayimsilleri()
        System.Windows.Forms.Application.DoEvents()
        tsmesaj.Text = "Yeni Sayım Bilgisi Aktarılıyor.."
        System.Windows.Forms.Application.DoEvents()

        sayimaktarlar()

        Button4.Enabled = True
        GroupISL1.Enabled = True
        GroupISL2.Enabled = True
    End Sub

    Sub sayimaktarlar()
        sqlex = "Select * From tbl_emtsymdet where sayimno = @sayimno"
        sira = "0"
        Try
            cmd2 = New SqlClient.SqlCommand(sqlex, conS)
            ' The count number is bound as a parameter rather than joined into the SQL text.
            cmd2.Parameters.AddWithValue("@sayimno", cmbsayim.Text)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read
                sira = sira * 1 + 1
                ' The expected quantity vmiktar is sent as the shown value, and the counted value
                ' always starts as "0" on the device.
                eklecihazsayim(dread2("barkod").ToString, dread2("stokad").ToString, dread2("vmiktar").ToString, "0")
                tsmesaj.Text = dread2("stokad").ToString
            Loop
            dread2.Close()
            cmd2.Dispose()
            tsmesaj.Text = "Sayım Detayları Aktarıldı !"
        Catch Hata As Exception
            tsmesaj.Text = "Sayım Detay Aktarım Sırasında Hata !"
            MsgBox(Err.Description)
            dread2.Close()
            cmd2.Dispose()
        End Try
    End Sub

    Private Sub btnsayoku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsayoku.Click
        If lblbag.Text = "0" Then
            MsgBox("Bağlantı Yapınız !", vbExclamation)
            Exit Sub
        End If

        btnsayoku.Enabled = False
        GroupISL1.Enabled = False
        GroupISL2.Enabled = False
        tsmesaj.Text = "Cihaz Veritabanından Okunuyor.."
        System.Windows.Forms.Application.DoEvents()

        ce_sayimdetayyukle()

        btnsayoku.Enabled = True
        GroupISL1.Enabled = True
        GroupISL2.Enabled = True
    End Sub
    ''' <summary>
    ''' Each list item holds the barcode as its text, then name, shown quantity and counted quantity
    ''' as SubItems 1 to 3. btnsayaktar reads SubItems 2 and 3 back from these positions.
    ''' </summary>
    Sub ce_sayimdetayyukle()
        lv1.Items.Clear()
        ingCount = 0
        Try
            cmdCE3 = New SqlCeCommand("Select * from tbl_symdet", Conce)
            dreadCE1 = cmdCE3.ExecuteReader
            Do While dreadCE1.Read
                lv1.Items.Add(dreadCE1("xbarcod").ToString, 0)
                ' Items.Add appends, so ingCount always indexes the item just added.
                lv1.Items(ingCount).SubItems.Add(dreadCE1("xstname").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dreadCE1("xgorunen").ToString, "2", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dreadCE1("xsayilan").ToString, "2", False))
                ' A row already counted above zero is highlighted. A counted value that is not
                ' numeric throws here, and the catch below ends the read.
                If dreadCE1("xsayilan").ToString * 1 > 0 Then
                    lv1.Items(ingCount).BackColor = Drawing.Color.LightYellow
                End If
                ingCount += 1
            Loop
            dreadCE1.Close()
            cmdCE3.Dispose()
            tsmesaj.Text = lv1.Items.Count & " Sayım Detayı Okundu"
        Catch Hata As Exception
            tsmesaj.Text = Err.Description
            If dreadCE1 IsNot Nothing Then dreadCE1.Close()
            cmdCE3.Dispose()
        End Try
    End Sub

    Private Sub btnsayaktar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsayaktar.Click
        If lv1.Items.Count = 0 Then
            MsgBox("Liste Boş !", vbExclamation)
            Exit Sub
        End If
        If cmbsayim.Text = "" Then
            MsgBox("Sayım Seçiniz !", vbExclamation)
            Exit Sub
        End If
        ' The bar runs from 0 to Count - 1 during the loop and is set to Maximum once the totals
        ' update succeeds.
        tbar.Maximum = lv1.Items.Count

        btnsayaktar.Enabled = False
        Dim sayc As Integer = lv1.Items.Count - 1

        satirhata = False
        For ms As Integer = 0 To sayc
            tbar.Value = ms

            update_sayimdetay(lv1.Items(ms).Text, lv1.Items(ms).SubItems(2).Text, lv1.Items(ms).SubItems(3).Text)
        Next
        ' Runs after every row has been written, so each row's new fark is used: fark 3 with
        ' bfiyat 2.5 gives toplam 7.5. It covers every row of the count, including rows that were
        ' not in the list.
        b2sql = "UPDATE tbl_emtsymdet SET toplam = fark * bfiyat where sayimno = @sayimno"
        Try
            cmdMR3 = New SqlClient.SqlCommand(b2sql, conS)
            cmdMR3.Parameters.AddWithValue("@sayimno", cmbsayim.Text)
            cmdMR3.ExecuteNonQuery()
        Catch Hata As Exception
            xmesaj("UPT MOBTRNS tbl_emtsymdet Toplam", Err.Description, False)
            MsgBox(Err.Description)
            btnsayaktar.Enabled = True
            Exit Sub
        End Try
        tbar.Value = tbar.Maximum
        ' A row that failed to update is reported instead of the success message; the totals
        ' above still run for the rows that were written.
        If satirhata Then
            MsgBox("Aktarım Sırasında Hata !", vbExclamation)
            btnsayaktar.Enabled = True
            Exit Sub
        End If

        MsgBox("Aktarım Başarılı !")

        btnsayaktar.Enabled = True
        ' frm_emtsayimdevam is closed only after a fully successful transfer.
        If frm_emtsayimdevam.Visible = True Then
            frm_emtsayimdevam.Close()
        End If
    End Sub
    ''' <summary>
    ''' fark is the shown quantity minus the counted one: 10 shown and 7 counted gives fark 3. The
    ''' numbers go into the SQL text through Str, which always writes a dot as the decimal sign and
    ''' adds a leading space for positive values; Trim removes that space. The text-to-number step
    ''' with * 1 uses the current culture.
    ''' </summary>
    Sub update_sayimdetay(ByVal barkod_ As String, ByVal ilkmiktar_ As String, ByVal sayilan_ As String)
        b2sql = "UPDATE tbl_emtsymdet SET vmiktar = " & Trim(Str(ilkmiktar_ * 1)) & ",vsayim =" & Trim(Str(sayilan_ * 1)) & " , fark =" & Trim(Str((ilkmiktar_ * 1) - (sayilan_ * 1))) & " where sayimno = @sayimno and barkod = @barkod"
        Try
            cmdMR3 = New SqlClient.SqlCommand(b2sql, conS)
            cmdMR3.Parameters.AddWithValue("@sayimno", cmbsayim.Text)
            cmdMR3.Parameters.AddWithValue("@barkod", barkod_)
            cmdMR3.ExecuteNonQuery()
        Catch Hata As Exception
            xmesaj("UPT MOBTRNS tbl_emtsymdet Trans", Err.Description, False)
            ' The failure is logged, and the flag makes btnsayaktar show the error message instead
            ' of the success message.
            satirhata = True
        End Try
    End Sub
End Class
