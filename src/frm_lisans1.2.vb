' Runs a license request form: it fills choice lists, loads active companies from the local OleDb
' connection, and on save either only builds a serial locally (phone mode) or also checks the Lumo
' serial against a remote SQL Server and writes a request row there. The remote SqlConnection
' `conati` is opened by `atinetwork_giris` and then used by `firmavesubekontrol` and
' `atinetsifretalep`, so those two run only after it. Results pass between steps through shared
' fields such as `gelenfirmaad`, the `diay` characters and label texts. After a request is
' written, `Timer1` is switched on at 500 ms.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class frm_lisans1
    Inherits System.Windows.Forms.Form


    Private Sub frm_lisans1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Width = 624
        Height = 431
        ' Each list is cleared before its fixed items are added, so a repeated Load does not
        ' duplicate entries; index 0 makes Şube Lisans, Online and Sunucu-1 the defaults.
        cmbtur.Items.Clear()
        cmbtur.Items.Add("Şube Lisans")
        cmbtur.Items.Add("Terminal")
        cmbtur.SelectedIndex = 0
        cmbtel.Items.Clear()
        cmbtel.Items.Add("Online")
        cmbtel.Items.Add("Telefonla")
        cmbtel.SelectedIndex = 0
        ' The timer stays off until a request has been written in `btnkaydet_Click`.
        Timer1.Interval = 500
        Timer1.Enabled = False
        cmbsun.Items.Clear()
        cmbsun.Items.Add("Sunucu-1")
        cmbsun.Items.Add("Sunucu-2")
        cmbsun.SelectedIndex = 0
    End Sub

    Sub firmalaryukle()
        cmbfirma.Items.Clear()
        Try
            ' Needs `conAC` to be open already; only companies with `fakt = 1` are listed, sorted
            ' by title.
            CmdAc2 = New OleDbCommand("Select funvan From TBL_FRMSET where fakt =1  order by funvan", conAC)
            DreadAC2 = CmdAc2.ExecuteReader
            While DreadAC2.Read = True
                cmbfirma.Items.Add(DreadAC2.Item("funvan").ToString)
            End While
            DreadAC2.Close()
            CmdAc2.Dispose()
        Catch ex As Exception
            DreadAC2.Close()
            CmdAc2.Dispose()
        End Try
        Try
            ' With no companies the list is empty, and setting index 0 throws; the empty Catch
            ' leaves nothing selected.
            cmbfirma.SelectedIndex = 0
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' The order matters: `firmalaryukle` fills the company list, and then the month digit is set
    ''' that `serino_olustur` reads later.
    ''' </summary>
    Sub start()
        disklik()
        firmalaryukle()
        Labelayrac.Text = Date.Today.Month.ToString
        ' Only the first character of a two-digit month is kept, so months 10 to 12 all give "1";
        ' for example, month 12 becomes "1" and picks `ayarseri2`.
        If Len(Labelayrac.Text) > 1 Then
            Labelayrac.Text = Labelayrac.Text.Substring(0, 1)
        End If
        Try
            cmbtur.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        Try
            ' If the remote connection was never created, the error is swallowed so the form still
            ' closes.
            conati.Close()

        Catch ex As Exception
        End Try
        Close()
    End Sub


    Sub atinetwork_giris(ByVal licsunucu_ As String)
        Dim yt As New String("")
        ' For any argument other than "1" or "2", `yt` stays empty, opening fails and the warning
        ' box is shown.
        If licsunucu_ = "1" Then
            yt = "Data Source=" & My.Settings.LisansSunucu1 & ";" +
                  "Database=lisans_db1;" +
                  "user=lisans_user1;" +
                  "password=<PASSWORD_1>;"
        ElseIf licsunucu_ = "2" Then
            yt = "Data Source=" & My.Settings.LisansSunucu2 & ";" +
                    "Database=lisans_db2;" +
                  "user=lisans_user2;" +
                    "password=<PASSWORD_2>;"
        End If
        Try
            conati = New SqlConnection(yt)
            conati.Open()
        Catch ex As Exception
            MsgBox("LumoNetwork Bağlantısı Başarısız !", MsgBoxStyle.Exclamation)
        End Try
    End Sub
    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        txtgsm.Text = Trim(txtgsm.Text)
        lbsure.Text = "60"
        yanlisgiris = 0
        txtatiseri.Text = Trim(txtatiseri.Text)
        ' Validation runs before anything touches a database; each failure shows a message and
        ' leaves the button enabled.
        If Len(txtatiseri.Text) < 6 Then
            MsgBox("Geçersiz Lumo Seri No !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If cmbfirma.Text = "" Then
            MsgBox("Firma Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The length check comes first, so `Substring(0, 1)` below always has a character to read;
        ' a number such as one starting with "5" with ten or more characters passes.
        If Len(txtgsm.Text) < 10 Then
            MsgBox("Geçerli Bir GSM No Belirtiniz.. !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txtgsm.Text.Substring(0, 1) <> "5" Then
            MsgBox("Geçerli Bir GSM No Belirtiniz.. !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The button is disabled here and enabled again only on the rejection and mismatch paths
        ' below.
        btnkaydet.Enabled = False
        firmaDBbaglantilari(cmbfirma.Text)
        ' `firmaDBbaglantilari` is expected to set both flags; if either is 0, nothing else runs.
        If intconRbag = 0 Or intconSbag = 0 Then
            MsgBox("Firma Bağlantısı Başarısız !" & vbCrLf & "Server : " & fir_server, MsgBoxStyle.Exclamation)
        Else
            ' Phone mode only builds the serial locally and contacts no license server.
            If cmbtel.Text = "Telefonla" Then
                serino_olustur()
                Application.DoEvents()
            Else
                firmavesubekontrol()
                Application.DoEvents()
                ' An empty `gelenfirmaad` covers both a failed query and a serial with no matching
                ' row.
                If gelenfirmaad = "" Then
                    MsgBox("Talep Reddedildi !" & vbCrLf & "İnternet Bağlantınızı Kontrol Ediniz. Sorunun Devamı Halinde Lütfen Lumo Lisans Destek Hattını Arayınız.", MsgBoxStyle.Exclamation, "LumoNetwork")
                    btnkaydet.Enabled = True
                Else
                    ' The firm name from the server is decrypted and must exactly equal the
                    ' selected company before a serial is built and a request is written.
                    If AES_Decrypt(gelenfirmaad, "<FIRMA_KEY>") = cmbfirma.Text Then
                        ToolStripStatusLabel3.Text = "Firma Bilgisi Doğrulandı."
                        serino_olustur()
                        Application.DoEvents()
                        ' `txtseri.Text` is passed after `serino_olustur` has run, so the request
                        ' carries whatever value that step left there.
                        atinetsifretalep(cmbfirma.Text, lblfirmaid.Text, txtgsm.Text, txtseri.Text)

                        btnbekle.Visible = True
                        Timer1.Enabled = True
                        btnbekle.Enabled = True
                    Else
                        btnbekle.Enabled = False
                        Timer1.Enabled = False
                        MsgBox("Firma Bilgisi Doğrulanamadı !", MsgBoxStyle.Exclamation)
                        btnkaydet.Enabled = True
                    End If
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Server choice follows the combo index: index 0 uses server 1, and any other index uses
    ''' server 2.
    ''' </summary>
    Sub firmavesubekontrol()
        If cmbsun.SelectedIndex = 0 Then
            atinetwork_giris("1")

        Else
            atinetwork_giris("2")
        End If
        Try
            cmd = New SqlCommand("select * from tbl_p8unit2  where procode=2 and soznum =@soznum", conati)
            ' The serial is encrypted before the lookup, so it is matched against the stored
            ' encrypted value rather than plain text.
            cmd.Parameters.AddWithValue("@soznum", AES_Encrypt(txtatiseri.Text, "<SERI_KEY>"))
            dread = cmd.ExecuteReader()
            ' The return value of `Read` is not checked; when no row exists, reading `frmad`
            ' throws and the Catch below handles it.
            dread.Read()
            gelenfirmaad = dread("frmad").ToString()
            lblatinetwork.Text = dread("ansti").ToString
            dread.Close()
            cmd.Dispose()

        Catch ex As Exception

            ToolStripStatusLabel3.Text = "Hata " & Err.Number
            ' Clearing `gelenfirmaad` here is what the save handler sees as a rejected request.
            gelenfirmaad = ""
            lblatinetwork.Text = "0"
            If dread IsNot Nothing Then dread.Close()
            cmd.Dispose()

        End Try
    End Sub
    Sub atinetsifretalep(ByVal frmad_ As String, ByVal subead_ As String, ByVal yetgsm_ As String, ByVal xseri_ As String)

        Try
            ' Values go in by column position: server time, encrypted firm, encrypted branch,
            ' encrypted GSM, serial in plain text, the constant '6' and 0.
            strSql2 = "INSERT INTO tbl_p8ans2 values ( GETDATE(),@frmad,@subead,@yetgsm,@xseri,'6' ,0)"
            cmdR1 = New SqlCommand(strSql2, conati)
            cmdR1.Parameters.AddWithValue("@frmad", AES_Encrypt(frmad_, "<FIRMA_KEY>"))
            cmdR1.Parameters.AddWithValue("@subead", AES_Encrypt(subead_, "<SUBE_KEY>"))
            cmdR1.Parameters.AddWithValue("@yetgsm", AES_Encrypt(yetgsm_, "<GSM_KEY>"))
            cmdR1.Parameters.AddWithValue("@xseri", xseri_)
            cmdR1.ExecuteNonQuery()
        Catch ex As Exception
            ' A failed insert only shows the error; the caller still enables the wait button and
            ' the timer afterwards.
            MsgBox("Talep Yazılamadı !" & vbCrLf & Err.Description)
        End Try
    End Sub


    ''' <summary>
    ''' There is no declared return type, so an Object string is returned. Characters 7–10 are read
    ''' as the year, 1–2 as the first field and 4–5 as the second, and the result is joined as
    ''' year/first/second.
    ''' </summary>
    Function convertarihxx(ByVal tarih_ As String, ByVal kisami_ As Boolean, ByVal basmi_ As Boolean)

        If kisami_ = False Then
            Dim tereh As Object
            tereh = tarih_
            If Len(tarih_) > 10 Then
                ' A 16-character input is taken to end in hours:minutes, so ":00" is added; other
                ' long inputs keep their last 8 characters as the time.
                If Len(tarih_) = 16 Then
                    tereh = Mid(tarih_, 7, 4) + "/" + tarih_.Substring(0, 2) & "/" + Mid(tarih_, 4, 2) + " " + Microsoft.VisualBasic.Right(tarih_, 5) & ":00"
                ElseIf Len(tarih_) = 19 Then
                    tereh = Mid(tarih_, 7, 4) + "/" + tarih_.Substring(0, 2) & "/" + Mid(tarih_, 4, 2) + " " + Microsoft.VisualBasic.Right(tarih_, 8)
                Else
                    tereh = Mid(tarih_, 7, 4) + "/" + tarih_.Substring(0, 2) & "/" + Mid(tarih_, 4, 2) + " " + Microsoft.VisualBasic.Right(tarih_, 8)
                End If
            Else
                ' For a date-only input, `basmi_` chooses the start-of-day or end-of-day time,
                ' giving a full-day range.
                If basmi_ = True Then
                    tereh = Mid(tarih_, 7, 4) + "/" + tarih_.Substring(0, 2) & "/" + Mid(tarih_, 4, 2) & " 00:00:01"
                Else
                    tereh = Mid(tarih_, 7, 4) + "/" + tarih_.Substring(0, 2) & "/" + Mid(tarih_, 4, 2) & " 23:59:59"

                End If
            End If
            Return tereh
        Else
            ' `kisami_` True returns only the reordered date, whatever the input length.
            Return Mid(tarih_, 7, 4) + "/" + tarih_.Substring(0, 2) & "/" + Mid(tarih_, 4, 2)
        End If


    End Function

    Sub serino_olustur()
        ' The first six characters of `lbldiser` are split into the shared `diay1`–`diay6` fields
        ' before a routine is chosen.
        diay1 = Microsoft.VisualBasic.Left(lbldiser.Text, 1)
        diay2 = Mid(lbldiser.Text, 2, 1)
        diay3 = Mid(lbldiser.Text, 3, 1)
        diay4 = Mid(lbldiser.Text, 4, 1)
        diay5 = Mid(lbldiser.Text, 5, 1)
        diay6 = Mid(lbldiser.Text, 6, 1)
        ' `* 1` turns the label text into a number. Digits 4/9, 5/8 and 6/7 share a routine, and
        ' each routine receives the last four characters of `lblfirmaid`.
        If Labelayrac.Text * 1 = 0 Then
            ayarseri1(Microsoft.VisualBasic.Right(lblfirmaid.Text, 4))
        ElseIf Labelayrac.Text * 1 = 1 Then
            ayarseri2(Microsoft.VisualBasic.Right(lblfirmaid.Text, 4))
        ElseIf Labelayrac.Text * 1 = 2 Then
            ayarseri3(Microsoft.VisualBasic.Right(lblfirmaid.Text, 4))
        ElseIf Labelayrac.Text * 1 = 3 Then
            ayarseri4(Microsoft.VisualBasic.Right(lblfirmaid.Text, 4))
        ElseIf Labelayrac.Text * 1 = 4 Or Labelayrac.Text * 1 = 9 Then
            ayarseri5(Microsoft.VisualBasic.Right(lblfirmaid.Text, 4))
        ElseIf Labelayrac.Text * 1 = 5 Or Labelayrac.Text * 1 = 8 Then
            ayarseri6(Microsoft.VisualBasic.Right(lblfirmaid.Text, 4))
        ElseIf Labelayrac.Text * 1 = 6 Or Labelayrac.Text * 1 = 7 Then
            ayarseri7(Microsoft.VisualBasic.Right(lblfirmaid.Text, 4))

        End If
    End Sub


End Class
