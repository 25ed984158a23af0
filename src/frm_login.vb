Imports System.Data.OleDb
Imports System.IO
Imports InposExt.Net

''' <summary>
''' Runs the login screen for a multi-company setup. It reads company titles from a master OLE DB
''' database, builds a six-digit hardware code from the C: drive's volume serial, and restores the
''' last user and company from the current user's registry. A login (Enter in the password box, the
''' Continue button, or reaching the remembered password length) goes through giriskontrolleri. That
''' method opens the chosen company's SQL connections in firmaDBbaglantilari, loads and decrypts the
''' user row in kullanicibilgilerial, and then checks the license row in firmalisanskontrol. On
''' success, sifrebasarili copies company, user and permission values onto MDI1 and closes this
''' form. The gideneme counter is shared by every failure path, and the application exits once it
''' passes 2.
''' </summary>
Public Class frm_login
    ''' <summary>
    ''' Used only by yedekkontrolu to run the backup batch on conS.
    ''' </summary>
    Dim cmd As SqlClient.SqlCommand
    ''' <summary>
    ''' CmdAc1/DreadAC1 are reused in turn by aktiffirmabilgial and firmaDBbaglantilari on conAC.
    ''' CmdAc2/DreadAC2 serve only firmalaryukle. Each catch block closes them so that a failed read
    ''' does not leave a reader open on the shared connection.
    ''' </summary>
    Dim CmdAc1 As OleDbCommand
    Dim CmdAc2 As OleDbCommand
    Dim DreadAC1 As OleDbDataReader
    Dim DreadAC2 As OleDbDataReader

    ''' <summary>
    ''' Active branch number and name from TBL_FRMSBE. They are empty when no active branch row
    ''' exists, and sifrebasarili turns an empty number into "1".
    ''' </summary>
    Dim aktsubesira As String
    Dim aktsubead As String
    ''' <summary>
    ''' The fir_ fields hold one TBL_FRMSET row, filled by firmaDBbaglantilari and handed to MDI1
    ''' labels by sifrebasarili.
    ''' </summary>
    Dim fir_akkasa As String
    Dim fir_dekbaslik As String
    Dim fir_dekadres As String

    Dim firmakul As String
    Dim fir_db As String
    Dim fir_ydkklasor As String
    Dim fir_kimlik As String
    Dim fir_fids As String
    ''' <summary>
    ''' Pser_ fields hold the encrypted password columns as read. kullanicibilgilerial decrypts them
    ''' into User_girissifre and User_yetkisifre.
    ''' </summary>
    Dim Pser_girissifre As String

    ''' <summary>
    ''' yedekkontrolu builds these backup batch pieces. Only ysatir2 to ysatir4 are joined into ygen
    ''' and executed.
    ''' </summary>
    Dim ysatir1 As String
    Dim ysatir3 As String
    Dim ygen As String
    ''' <summary>
    ''' gelenpcad, gelendiskno and gelenkurtarih come from the license row read in firmalaryukle's
    ''' counterpart firmalisanskontrol. Each starts as "0" before every check.
    ''' </summary>
    Dim gelenpcad As String
    Dim gelendiskno As String
    Dim fir_dbuser As String
    Dim fir_dbpass As String
    Dim fir_server As String
    Dim fir_posgider As String
    Dim fir_maas As String
    Dim fir_iskgider As String
    Dim fir_bnkmasraf As String
    Dim fir_sehir As String
    Dim fir_fifark As String
    Dim Pser_yetkisifre As String
    Dim yeddosya As String
    Dim ysatir2 As String
    Dim ysatir4 As String
    Dim ysatir5 As String
    Dim ysatir6 As String
    Dim gelenkurtarih As String
    ''' <summary>
    ''' The resource prefix is the assembly name with spaces turned into underscores. For example,
    ''' an assembly named "My App" makes GetResource("P63.png") look up "My_App.P63.png".
    ''' </summary>
    Private Shared m_Assembly As Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly
    Private Shared m_AssemblyPath As String = m_Assembly.GetName().Name.Replace(" ", "_")

    ''' <summary>
    ''' Loaded once when the form is constructed, and stretched over the whole form by
    ''' OnPaintBackground.
    ''' </summary>
    Dim imgSplash As Image = Image.FromStream(GetResource("P63.png"))
    ''' <summary>
    ''' Counts failed login attempts across input errors and wrong passwords. Any path that sees a
    ''' value above 2 exits the application.
    ''' </summary>
    Dim gideneme As Integer
    ''' <summary>
    ''' The six single-character parts of the volume serial, after diskanaliz has normalised them.
    ''' fvr only receives the numeric conversion used as a digit test.
    ''' </summary>
    Dim disk1 As String
    Dim disk2 As String
    Dim disk3 As String
    Dim disk4 As String
    Dim disk5 As String
    Dim disk6 As String
    Dim fvr As String
    Dim teradi As String

    ''' <summary>
    ''' Connection values from the newest tbl_multiserver row, read by multioku.
    ''' </summary>
    Dim multiserver As String
    Dim multivt As String
    Dim multiuser As String
    Dim multipass As String
    Dim normpcad As String
    ''' <summary>
    ''' The hsp_kod of the POS slip row currently handled in posslipkontroluyap.
    ''' </summary>
    Dim gegehskop As String
    Dim b1sql As String
    Dim gelenaddonus As String
    ''' <summary>
    ''' The User_ fields mirror the tbl_kullanici row of the typed user name. The 0/1 flags among
    ''' them are applied to MDI1 check boxes in sifrebasarili.
    ''' </summary>
    Dim User_grup As String
    Dim User_duzeltme As String
    Dim User_vrdipt As String
    Dim User_lst As String
    Dim User_janda As String
    Dim User_silme As String
    Dim User_poss As String
    Dim User_yenikayit As String
    Dim User_girissifre As String
    Dim User_yetkisifre As String
    Dim User_yedek As String
    Dim User_uyariSifre As String
    Dim User_gecmis As String
    Dim User_id As String
    ''' <summary>
    ''' SqlClient connection string for the selected company, built in firmaDBbaglantilari and shown
    ''' on MDI1.lblstrCN.
    ''' </summary>
    Dim gelsstrncn As String

    ''' <summary>
    ''' Late-bound COM objects, so member calls on them are resolved only at run time.
    ''' </summary>
    Dim fileSystemObject
    Dim drive
    ''' <summary>
    ''' The start codes accepted while no code is stored in the registry. They are assigned only
    ''' when disklik has read a serial.
    ''' </summary>
    Dim BaslangicDestek1 As String = ""
    Dim BaslangicDestek2 As String = ""
    Dim BaslangicDestek3 As String = ""
    Dim BaslangicDestek4 As String = ""


    ''' <summary>
    ''' Fills the group list with the fixed entries 0-01 to 0-10 and selects the first one. The
    ''' remaining steps depend on each other in order.
    ''' </summary>
    Private Sub frm_login_Load(sender As Object, e As EventArgs) Handles Me.Load
        cmbayargrp.Items.Clear()
        cmbayargrp.Items.Add("0-01")
        cmbayargrp.Items.Add("0-02")
        cmbayargrp.Items.Add("0-03")
        cmbayargrp.Items.Add("0-04")
        cmbayargrp.Items.Add("0-05")
        cmbayargrp.Items.Add("0-06")
        cmbayargrp.Items.Add("0-07")
        cmbayargrp.Items.Add("0-08")
        cmbayargrp.Items.Add("0-09")
        cmbayargrp.Items.Add("0-10")
        cmbayargrp.SelectedIndex = 0

        ' Opens the master database under StartupPath\Zeta. Company titles are loaded only if
        ' bag_start reports success.
        baglantiSTART(Application.StartupPath & "\Zeta")
        If bag_start = True Then
            firmalaryukle()
        End If
        gideneme = 0

        ' When the serial cannot be read, Load stops here, so diskanaliz and sonkullanicivarmi are
        ' not run and the start codes stay empty.
        disklik()
        If Labeldi.Text = "0" Then
            tlmesaj.Text = "Geçersiz Donanım !"
            Exit Sub
        Else
            BaslangicDestek1 = "DESTEK_KODU_1"
            BaslangicDestek2 = "DESTEK_KODU_2"
            BaslangicDestek3 = "DESTEK_KODU_3"
            BaslangicDestek4 = "DESTEK_KODU_4"
        End If
        diskanaliz()

        sonkullanicivarmi()
    End Sub


    ''' <summary>
    ''' Returns the embedded resource stream for the given file name, or Nothing when no resource
    ''' has that name.
    ''' </summary>
    Public Shared Function GetResource(ByVal FileName As String) As IO.Stream
        Return m_Assembly.GetManifestResourceStream(m_AssemblyPath & "." & FileName)
    End Function


    ''' <summary>
    ''' Replaces the default background fill with the splash image, scaled to the current form size
    ''' on every paint.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal pevent As PaintEventArgs)
        Dim g As Graphics = pevent.Graphics
        g.DrawImage(imgSplash, New Rectangle(0, 0, Me.Width, Me.Height))
    End Sub

    ''' <summary>
    ''' Closes the master connection before exiting the application.
    ''' </summary>
    Private Sub tl_kapat_Click(sender As Object, e As EventArgs) Handles tl_kapat.Click
        baglantilarkapat(True)
        Application.Exit()

    End Sub
    ''' <summary>
    ''' Closes conAC and ignores any error, so exiting proceeds even when the connection was never
    ''' opened or is already closed.
    ''' </summary>
    Sub baglantilarkapat(ByVal start_dahil As Boolean)
        Try
            conAC.Close()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Reads the active branch (subeakt = 1) of the given company id. The If operator passes an
    ''' empty string instead of Nothing. With no matching row, Read returns False and the column
    ''' access throws, so the catch resets both values to empty. The message appears only if closing
    ''' also fails.
    ''' </summary>
    Sub aktiffirmabilgial(ByVal fids_ As String)
        aktsubesira = ""
        aktsubead = ""
        Try
            CmdAc1 = New OleDbCommand("Select * From TBL_FRMSBE where fids =? and subeakt =1", conAC)
            CmdAc1.Parameters.AddWithValue("@fids", If(fids_, ""))
            DreadAC1 = CmdAc1.ExecuteReader()
            DreadAC1.Read()
            aktsubesira = DreadAC1("subesira").ToString
            aktsubead = DreadAC1("subead").ToString

            DreadAC1.Close()
            CmdAc1.Dispose()
        Catch ex As Exception
            aktsubesira = ""
            aktsubead = ""
            Try
                DreadAC1.Close()
                CmdAc1.Dispose()
            Catch exx As Exception
                MsgBox("Firma Master VT Kullanımda !")
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Lists the titles of active companies in alphabetical order.
    ''' </summary>
    Sub firmalaryukle()
        cmbfirma.Items.Clear()
        Try
            CmdAc2 = New OleDbCommand("Select funvan From TBL_FRMSET where fakt =1  order by funvan", conAC)
            DreadAC2 = CmdAc2.ExecuteReader()
            Do While DreadAC2.Read()
                cmbfirma.Items.Add(DreadAC2("funvan").ToString)
            Loop
            DreadAC2.Close()
            CmdAc2.Dispose()
        Catch ex As Exception
            DreadAC2.Close()
            CmdAc2.Dispose()
        End Try
        ' With an empty list, setting SelectedIndex to 0 throws. That error is swallowed, so
        ' nothing ends up selected.
        Try
            cmbfirma.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Pressing Enter moves through group, company, user and password in that order. Setting
    ''' Handled stops the key from reaching the control.
    ''' </summary>
    Private Sub cmbayargrp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbayargrp.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.Chr(13) Then
            e.Handled = True
            cmbfirma.Focus()
        End If
    End Sub

    Private Sub cmbfirma_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbfirma.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.Chr(13) Then
            e.Handled = True
            txtkullanici.Focus()
        End If
    End Sub

    Private Sub txtkullanici_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtkullanici.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.Chr(13) Then
            e.Handled = True
            txtsifre.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the password box submits the login.
    ''' </summary>
    Private Sub txtsifre_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtsifre.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.Chr(13) Then
            e.Handled = True
            giriskontrolleri()
        End If
    End Sub
    ''' <summary>
    ''' Deletes three ini files under ZETA\SET before every login attempt that passes input
    ''' validation. A missing or locked file is ignored.
    ''' </summary>
    Sub girissilmeleri()
        If System.IO.File.Exists(Application.StartupPath & "\ZETA\SET\Webary.ini") = True Then
            Try
                System.IO.File.Delete(Application.StartupPath & "\ZETA\SET\Webary.ini")
            Catch ex As Exception

            End Try
        End If
        If System.IO.File.Exists(Application.StartupPath & "\ZETA\SET\Notlar.ini") = True Then
            Try
                System.IO.File.Delete(Application.StartupPath & "\ZETA\SET\Notlar.ini")
            Catch ex As Exception

            End Try
        End If
        If System.IO.File.Exists(Application.StartupPath & "\ZETA\SET\MsgCh.ini") = True Then
            Try
                System.IO.File.Delete(Application.StartupPath & "\ZETA\SET\MsgCh.ini")
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Stores the accepted start code as DGP under the application's current-user key.
    ''' giriskontrolleri asks for a code only while this value is shorter than 2 characters.
    ''' </summary>
    Sub yaz_basdestek(ByVal destekno_ As String)
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Zeta_IXVOZA\SBCK\", "DGP", destekno_)

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' GetValue returns "*" when DGP is absent, and Nothing when the key itself is absent. Nothing
    ''' compares equal to "" in VB, so it also becomes "*". In both cases the one-character value
    ''' triggers the start-code prompt.
    ''' </summary>
    Sub giriskontrolleri()
        Dim dbt1 As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Zeta_IXVOZA\SBCK\", "DGP", "*")
        Dim yizin As String = ""

        If dbt1 = "" Then dbt1 = "*"

        If dbt1.Length < 2 Then
            ' The entered code is trimmed and compared against the four start codes. A code that
            ' matches none of them shows a message and exits.
            yizin = InputBox("Lütfen Başlangıç Destek Kodunu Giriniz !", "Başlangıç Destek Kodu", "")
            yizin = yizin.Trim
            If yizin = BaslangicDestek1 Then
                yaz_basdestek(BaslangicDestek1)
            ElseIf yizin = BaslangicDestek2 Then
                yaz_basdestek(BaslangicDestek2)
            ElseIf yizin = BaslangicDestek3 Then
                yaz_basdestek(BaslangicDestek3)
            ElseIf yizin = BaslangicDestek4 Then
                yaz_basdestek(BaslangicDestek4)
            Else
                MsgBox("Geçersiz Kod !", MsgBoxStyle.Exclamation)
                Application.Exit()
                Exit Sub
            End If
        End If
        ' Past a fixed calendar year the application refuses to run. Application.Exit returns to
        ' this method, so execution continues into the checks below.
        If DateTime.Today.Year * 1 > 2026 Then
            MsgBox("Kritik Güncelleme Paket R26 Yüklenmemiş !", MsgBoxStyle.Exclamation, "Drarinor.example")
            Application.Exit()
        End If

        ' errmesaj collects the input errors. Each message is longer than two characters, so Len >
        ' 2 means at least one check failed.
        errmesaj = ""
        If txtkullanici.Text = "" Or txtsifre.Text = "" Then errmesaj = "Kullanıcı veya Şifre Belirtiniz.."


        If cmbfirma.Text = "" Then errmesaj = errmesaj & vbNewLine & "Firma Seçiniz !"

        If Len(errmesaj) > 2 Then
            ' Each rejected submission counts as an attempt. The first two show the message; on
            ' the third, gideneme becomes 3 and End terminates the process.
            gideneme = gideneme + 1
            If gideneme * 1 > 2 Then
                txtsifre.Enabled = True
                ToolStrip1.Enabled = True

                MsgBox("Yanlış Şifre Tekrarı / Çok Fazla Deneme !", MsgBoxStyle.Critical)
                Application.Exit()
                Try
                    End
                Catch ex As Exception

                End Try
            End If
            txtsifre.Enabled = True
            ToolStrip1.Enabled = True
            MsgBox(errmesaj, MsgBoxStyle.Exclamation, "Hata !")
            Exit Sub
        End If

        ' The ini files are removed before the folder check and before any connection is opened.
        girissilmeleri()
        If My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\Zeta\SET") = False Then
            MsgBox("Petworks-6'yı Kendi Klasöründen Çalıştırınız veya Kısayol Oluşturunuz.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Opens the company's SQL connections. A zero in intconRbag or intconSbag afterwards stops
        ' the login, and the failure message names the server.
        firmaDBbaglantilari(cmbfirma.Text)

        If intconRbag = 0 Or intconSbag = 0 Then
            MsgBox("Firma Bağlantısı Başarısız !" & vbNewLine & "Server : " & fir_server, MsgBoxStyle.Exclamation)
            txtsifre.Enabled = True
            ToolStrip1.Enabled = True


            Exit Sub
        End If

        ' Loads the user row and decrypts both passwords. The login cannot continue unless both
        ' the group and the decrypted login password are non-empty.
        kullanicibilgilerial()
        If User_grup = "" Or User_girissifre = "" Then
            MsgBox("Kullanıcı Bilgisine Ulaşılamadı !", MsgBoxStyle.Exclamation)
            txtsifre.Enabled = True
            ToolStrip1.Enabled = True

            Exit Sub
        End If


        If User_girissifre = "" Then
            If txtsifre.Text = "BOS_SIFRE_KODU" Then
                firmalisanskontrol()
                Exit Sub
            Else
                txtsifre.Enabled = True
                ToolStrip1.Enabled = True
                sifrebasarisiz()
                If gideneme * 1 > 2 Then
                    MsgBox("Yanlış Şifre Tekrarı / Çok Fazla Deneme !", MsgBoxStyle.Critical)
                    Application.Exit()
                    Try
                        End
                    Catch ex As Exception

                    End Try
                End If
                Exit Sub
            End If
        End If

        ' Compares the typed text exactly with the decrypted password. On a mismatch,
        ' sifrebasarisiz increments gideneme. For example, one empty-field error followed by two
        ' wrong passwords reaches 3 and exits.
        If txtsifre.Text = User_girissifre Then
            firmalisanskontrol()
            Exit Sub
        Else
            txtsifre.Enabled = True
            ToolStrip1.Enabled = True
            sifrebasarisiz()
            If gideneme * 1 > 2 Then
                MsgBox("Yanlış Şifre Tekrarı / Çok Fazla Deneme !", MsgBoxStyle.Critical)
                Application.Exit()
                Try
                    End
                Catch ex As Exception

                End Try
            End If
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Reads the volume serial number of C: through the late-bound Scripting.FileSystemObject and
    ''' writes it into Labeldi as a decimal integer, which can be negative. Any failure writes "0",
    ''' which Load treats as invalid hardware.
    ''' </summary>
    Sub disklik()
        Try
            fileSystemObject = CreateObject("Scripting.FileSystemObject")
            Dim driveLetter As String
            driveLetter = "C:\"
            drive = fileSystemObject.GetDrive(fileSystemObject.GetDriveName(fileSystemObject.GetAbsolutePathName(driveLetter)))
            Labeldi.Text = drive.SerialNumber.ToString
        Catch exx As Exception
            Labeldi.Text = "0"
        End Try
    End Sub
    ''' <summary>
    ''' Multiplying by 1 forces a numeric conversion. A character that is not a digit, or the empty
    ''' string left by a short serial, throws and is replaced by "0". disk1kontrol to disk5kontrol
    ''' apply the same rule to their parts.
    ''' </summary>
    Sub disk6kontrol()
        Try
            fvr = disk6 * 1
            disk6 = disk6
        Catch ex As Exception
            disk6 = "0"
        End Try
    End Sub
    ''' <summary>
    ''' Same digit test as disk6kontrol, applied to disk5.
    ''' </summary>
    Sub disk5kontrol()
        Try
            fvr = disk5 * 1
            disk5 = disk5
        Catch ex As Exception
            disk5 = "0"
        End Try
    End Sub
    ''' <summary>
    ''' Same digit test as disk6kontrol, applied to disk4.
    ''' </summary>
    Sub disk4kontrol()
        Try
            fvr = disk4 * 1
            disk4 = disk4
        Catch ex As Exception
            disk4 = "0"
        End Try
    End Sub
    ''' <summary>
    ''' Same digit test as disk6kontrol, applied to disk3.
    ''' </summary>
    Sub disk3kontrol()
        Try
            fvr = disk3 * 1
            disk3 = disk3
        Catch ex As Exception
            disk3 = "0"
        End Try
    End Sub
    ''' <summary>
    ''' Same digit test as disk6kontrol, applied to disk2.
    ''' </summary>
    Sub disk2kontrol()
        Try
            fvr = disk2 * 1
            disk2 = disk2
        Catch ex As Exception
            disk2 = "0"
        End Try
    End Sub
    ''' <summary>
    ''' Same digit test as disk6kontrol, applied to disk1.
    ''' </summary>
    Sub disk1kontrol()
        Try
            fvr = disk1 * 1
            disk1 = disk1
        Catch ex As Exception
            disk1 = "0"
        End Try
    End Sub
    ''' <summary>
    ''' Builds the six-character hardware code from the first six characters of the serial. Left and
    ''' Mid return "" past the end of the text. For example, "-123" gives "-", "1", "2", "3", "",
    ''' "", which becomes "012300". "1234567890" gives "123456".
    ''' </summary>
    Sub diskanaliz()
        disk1 = Microsoft.VisualBasic.Left(Labeldi.Text, 1)
        disk2 = Microsoft.VisualBasic.Mid(Labeldi.Text, 2, 1)
        disk3 = Microsoft.VisualBasic.Mid(Labeldi.Text, 3, 1)
        disk4 = Microsoft.VisualBasic.Mid(Labeldi.Text, 4, 1)
        disk5 = Microsoft.VisualBasic.Mid(Labeldi.Text, 5, 1)
        disk6 = Microsoft.VisualBasic.Mid(Labeldi.Text, 6, 1)

        If disk1 = "-" Then disk1 = "0"
        If disk2 = "-" Then disk2 = "0"
        If disk3 = "-" Then disk3 = "0"
        If disk4 = "-" Then disk4 = "0"
        If disk5 = "-" Then disk5 = "0"
        If disk6 = "-" Then disk6 = "0"

        disk1kontrol()
        disk2kontrol()
        disk3kontrol()
        disk4kontrol()
        disk5kontrol()
        disk6kontrol()

        Labeldisk.Text = disk1 & disk2 & disk3 & disk4 & disk5 & disk6
    End Sub
    ''' <summary>
    ''' Restores the last user, company and password length, falling back to defaults when a value
    ''' is absent. lblsifrelen drives the auto-submit in txtsifre_TextChanged.
    ''' </summary>
    Sub sonkullanicivarmi()
        Try
            txtkullanici.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Zeta_IXVOZA\", "LastUser", "ZetaKurumsal")
            cmbfirma.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Zeta_IXVOZA\", "LastComp", "Zeta")
            lblsifrelen.Text = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Zeta_IXVOZA\", "LastLen", "0")
        Catch ex As Exception
            txtkullanici.Text = ""
            lblsifrelen.Text = "0"
        End Try
    End Sub

    ''' <summary>
    ''' Called from sifrebasarili only when chkBH is checked. Besides the user and company, it
    ''' stores the login time and the length of the password.
    ''' </summary>
    Sub girisbilyaz1()
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Zeta_IXVOZA\", "LastUser", txtkullanici.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Zeta_IXVOZA\", "LastComp", cmbfirma.Text)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Zeta_IXVOZA\", "LastLogin", Now.ToString)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Zeta_IXVOZA\", "LastLen", Len(txtsifre.Text))

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Finds license rows whose aciklama and rprprm1 equal the encrypted company name and Windows
    ''' user name. If several rows match, the last one read wins. A query failure sets a fixed
    ''' fallback date and logs the error through xmesaj.
    ''' </summary>
    Sub firmalisanskontrol()
        gelenpcad = "0"
        gelendiskno = "0"
        gelenkurtarih = "0"
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_ozlrapor where aciklama =@aciklama and rprprm1 =@rprprm1", conS)
            cmd2S.Parameters.AddWithValue("@aciklama", Mod_enc.AES_Encrypt(cmbfirma.Text, "KEY_FIRMA"))
            cmd2S.Parameters.AddWithValue("@rprprm1", Mod_enc.AES_Encrypt(My.User.Name, "KEY_KULLANICI"))
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                gelenpcad = dread2S("rprprm1").ToString
                gelendiskno = dread2S("rprprm2").ToString
                gelenkurtarih = dread2S("rprcrt").ToString
            Loop
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            gelenpcad = "0"
            gelendiskno = "0"
            gelenkurtarih = "26.12.2023"
            xmesaj("INS OZL", Err.Description, False)
            dread2S.Close()
            cmd2S.Dispose()
        End Try
        ' The sol.txt marker accepts a match on the first three characters of the stored and local
        ' user names. normpcad is assigned only further down, so on the first call of a session
        ' Len gives 0 and this branch is skipped.
        If System.IO.File.Exists("C:\Zeta\IXVOZA\ZETA\SET\sol.txt") = True Then
            gelenkurtarih = "26.12.2023"
            If Len(gelenpcad) > 3 And Len(normpcad) > 3 Then
                If Microsoft.VisualBasic.Left(gelenpcad, 3) = Microsoft.VisualBasic.Left(normpcad, 3) Then
                    sifrebasarili(gelenkurtarih)
                    Exit Sub
                End If
            End If
        End If

        ' The license date must be at least ten characters long, as in dd.MM.yyyy. The "0" default
        ' left when no row matched stops the login and exits.
        If Len(gelenkurtarih) < 10 Then
            MsgBox("Firma Lisans Bilgisi Okunamadı !", MsgBoxStyle.Exclamation)

            Try
                Application.Exit()
            Catch ex As Exception
            End Try
            Exit Sub
        End If

        ' A stored date before a fixed cutoff is replaced by a fixed date chosen from the current
        ' year. That date is what reaches sifrebasarili and MDI1.yasaklariuygula.
        If CDate(gelenkurtarih) < CDate("26.12.2026") Then
            If (DateTime.Today.Year * 1) > 2024 Then
                gelenkurtarih = "28.12.2024"
            ElseIf (DateTime.Today.Year * 1) > 2025 Then
                gelenkurtarih = "28.12.2025"
            End If
        End If
        ' When decryption fails, each value keeps what was read, either the encrypted text or "0".
        Try
            gelenpcad = Mod_enc.AES_Decrypt(gelenpcad, "KEY_KULLANICI")
        Catch exx As Exception

        End Try

        Try
            gelendiskno = Mod_enc.AES_Decrypt(gelendiskno, "KEY_DISK")
        Catch exx As Exception

        End Try
        If Len(gelenkurtarih) < 2 Then gelenkurtarih = "25.12.2017"
        ' The local identity compared below is the Windows user name of the current process.
        normpcad = My.User.Name
        ' Same sol.txt shortcut as above, now using the decrypted stored name and the current user
        ' name.
        If System.IO.File.Exists("C:\Zeta\IXVOZA\ZETA\SET\sol.txt") = True Then
            If Len(gelenpcad) > 3 And Len(normpcad) > 3 Then
                If Microsoft.VisualBasic.Left(gelenpcad, 3) = Microsoft.VisualBasic.Left(normpcad, 3) Then
                    sifrebasarili(gelenkurtarih)
                    Exit Sub
                End If
            End If
        End If
        ' Matching last three characters accept the license without the disk check. For example,
        ' stored "PC1\kasa" and local "PC2\kasa" both end in "asa".
        If Len(gelenpcad) > 3 And Len(normpcad) > 3 Then
            If Microsoft.VisualBasic.Right(gelenpcad, 3) = Microsoft.VisualBasic.Right(normpcad, 3) Then
                sifrebasarili(gelenkurtarih)
                Exit Sub
            End If
        End If

        ' With the n3l.txt marker, the dotless ı in the local name is turned into "?" before
        ' comparison. Only the first three characters of the names, and then of the disk codes,
        ' must match.
        If System.IO.File.Exists("C:\Zeta\IXVOZA\ZETA\SET\n3l.txt") = True Then
            normpcad = Replace(normpcad, "ı", "?")

            If gelenpcad.Substring(0, 3) = normpcad.Substring(0, 3) Then
                If gelendiskno.Substring(0, 3) = Labeldisk.Text.Substring(0, 3) Then
                    sifrebasarili(gelenkurtarih)
                    Exit Sub
                Else
                    MsgBox("Firma Lisansı Doğrulandı, Ancak Bilgisayar Konfigrasyonu Doğrulanamadı !", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            Else
                ' The rejection message shows both the stored and the local name, then the
                ' application exits.
                MsgBox("Firma Lisanslı Değil !" & vbNewLine & "1234567890123\" & gelenpcad & "\" & normpcad, MsgBoxStyle.Exclamation, "Zeta Kurumsal 0000 000 00 00 ")
                Application.Exit()
                Try
                    End
                Catch ex As Exception

                End Try
            End If
        Else
            MsgBox(gelenpcad)
            MsgBox(normpcad)
            ' Without n3l.txt the full names must match exactly. After that, only the first three
            ' disk digits are compared. For example, Labeldisk "012300" accepts a stored code
            ' starting with "012".
            If gelenpcad = normpcad Then
                If gelendiskno.Substring(0, 3) = Labeldisk.Text.Substring(0, 3) Then
                    sifrebasarili(gelenkurtarih)
                    Exit Sub
                Else
                    MsgBox("Firma Lisansı Doğrulandı, Ancak Bilgisayar Konfigrasyonu Doğrulanamadı !", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            Else
                MsgBox("Firma Lisanslı Değil !" & vbNewLine & "1234567890123\" & gelenpcad & "\" & normpcad, MsgBoxStyle.Exclamation, "Zeta Kurumsal 0000 000 00 00 ")
                Application.Exit()
                Try
                    End
                Catch ex As Exception

                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens MDI1 and hands over the session. Multiplying by 1 turns a branch number such as "01"
    ''' into 1. A non-numeric result from rakamkontrol resets it to "1".
    ''' </summary>
    Sub sifrebasarili(ByVal lisanastarih_ As String)

        If aktsubesira = "" Then aktsubesira = "1"
        MDI1.Show()
        If chkBH.Checked = True Then girisbilyaz1()

        MDI1.lb_sube.Text = aktsubesira * 1
        MDI1.lb_subead.Text = aktsubead

        MDI1.lb_kullanici.Text = txtkullanici.Text
        MDI1.Labelkullid.Text = User_id
        MDI1.Labeldb.Text = fir_db
        MDI1.Labeldb_use.Text = fir_dbuser
        MDI1.Labeldb_pas.Text = fir_dbpass
        MDI1.lblstrCN.Text = gelsstrncn
        MDI1.Labelposgider.Text = fir_posgider
        MDI1.Labelprsmaasgider.Text = fir_maas
        MDI1.Labelfisk.Text = fir_iskgider
        MDI1.Labelbnkmasraf.Text = fir_bnkmasraf
        MDI1.labelil.Text = fir_sehir
        MDI1.Labelffg.Text = fir_fifark
        MDI1.Labelakkasa.Text = fir_akkasa
        MDI1.Labeldekbaslik.Text = fir_dekbaslik
        MDI1.Labeldekadres.Text = fir_dekadres
        MDI1.Labeljanda.Text = User_janda
        Application.DoEvents()
        mm = rakamkontrol(MDI1.lb_sube.Text, False)
        If mm = 0 Then MDI1.lb_sube.Text = "1"
        ' Makes sure the monthly ENT folder and its marker file exist before the main window
        ' starts using them.
        klasorkontrolu1()
        MDI1.Labeldidi.Text = Labeldisk.Text
        ' A backup is attempted only when the user's ydklm flag is 1 and the company has a backup
        ' folder defined.
        If User_yedek = "" Then User_yedek = "0"
        If User_yedek * 1 = 1 Then
            If fir_ydkklasor = "" Then
                MsgBox("Yedekleme Klasörü Tanımlı Değil !" & vbNewLine & "Bu Girişte Yedek Alınmayacak !", MsgBoxStyle.Exclamation)
            Else
                tlmesaj.Text = "Yedek Kontrolü Yapılıyor.."
                Application.DoEvents()
                yedekkontrolu(fir_ydkklasor, fir_db, fir_server, fir_dbuser, fir_dbpass)
            End If
        End If
        MDI1.kullanici_menusu_doldur(txtkullanici.Text, cmbfirma.Text, "P6")

        MDI1.smsbilgial()

        ' A password beginning with "*" selects Windows authentication for the OLE DB string. Here
        ' any leading "*" counts, while firmaDBbaglantilari requires exactly "*". An empty
        ' password leaves Labelcon unchanged.
        If fir_dbpass <> "" Then
            If fir_dbpass.Substring(0, 1) = "*" Then
                MDI1.Labelcon.Text = "Provider=SQLOLEDB.1;Integrated Security=SSPI;Persist Security Info=False;initial catalog=" & fir_db & ";Data Source=" & fir_server
            Else
                MDI1.Labelcon.Text = "Provider=SQLOLEDB.1;Data Source=" & fir_server & ";initial catalog=" & fir_db & ";User ID =" & fir_dbuser & ";Password =" & fir_dbpass
            End If
        End If
        Try
            ' Day and month are passed as numbers. Any failure just leaves the note box empty.
            MDI1.txtjannot.Text = ver_ogunkumesaj(txtkullanici.Text, DateTime.Today.Day.ToString * 1, DateTime.Today.Month.ToString * 1)
        Catch ex As Exception

        End Try

        MDI1.Labelfirma.Text = cmbfirma.Text
        MDI1.lblvt.Text = "(" & fir_db & ")"

        MDI1.Labellst.Text = User_lst
        MDI1.Labelfirmakul.Text = firmakul
        MDI1.Labelgrup.Text = User_grup
        ' The net.txt marker shows frm_netisletme during the remaining steps. Both branches below
        ' close it again.
        If System.IO.File.Exists("C:\Zeta\IXVOZA\ZETA\SET\net.txt") = True Then
            frm_netisletme.Show()
            frm_netisletme.start()
        End If

        ' Val turns the stored flags into numbers, and only a value of 1 checks the matching box
        ' on MDI1.
        If Val(User_gecmis) = 1 Then MDI1.Checkgecmis.Checked = True
        If Val(User_yenikayit) = 1 Then MDI1.Checkyenikayit.Checked = True
        If Val(User_duzeltme) = 1 Then MDI1.Checkduzeltme.Checked = True
        If Val(User_silme) = 1 Then MDI1.Checksil.Checked = True
        If Val(User_vrdipt) = 1 Then MDI1.chkvrdip.Checked = True
        MDI1.Labelposak.Text = User_poss
        ' POS slip processing runs only for users whose flag is exactly "1". Both branches set the
        ' authorization password label and start MDI1's timer.
        If User_poss = "1" Then
            tlmesaj.Text = "Pos Slipleri Kontrol Ediliyor.."
            Application.DoEvents()
            posslipkontroluyap()
            MDI1.lblyetsifre.Text = User_yetkisifre
            MDI1.TimerStart.Enabled = True
            If System.IO.File.Exists("C:\Zeta\IXVOZA\ZETA\SET\net.txt") = True Then
                frm_netisletme.Close()
            End If
        Else
            MDI1.lblyetsifre.Text = User_yetkisifre
            If System.IO.File.Exists("C:\Zeta\IXVOZA\ZETA\SET\net.txt") = True Then
                frm_netisletme.Close()
            End If
            MDI1.TimerStart.Enabled = True
        End If
        ' The multi-server link is opened before MDI1 applies license restrictions with the
        ' license date and disk code. Closing this form comes last.
        multioku()
        MDI1.yasaklariuygula(lisanastarih_, Labeldisk.Text)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Creates C:\Zeta\IXVOZA\ENT, a subfolder named by year followed by month without zero padding
    ''' (month 3 appends "3", month 12 appends "12"), and an empty V2S.zeta inside it. The writer
    ''' from CreateText is disposed at once, so the file is not left locked.
    ''' </summary>
    Sub klasorkontrolu1()
        If Not System.IO.Directory.Exists("C:\Zeta\IXVOZA\ENT") Then
            System.IO.Directory.CreateDirectory("C:\Zeta\IXVOZA\ENT")
        End If
        If Not System.IO.Directory.Exists("C:\Zeta\IXVOZA\ENT\" & DateTime.Today.Year.ToString & DateTime.Today.Month.ToString) Then
            System.IO.Directory.CreateDirectory("C:\Zeta\IXVOZA\ENT\" & DateTime.Today.Year.ToString & DateTime.Today.Month.ToString)
        End If
        If Not System.IO.File.Exists("C:\Zeta\IXVOZA\ENT\" & DateTime.Today.Year.ToString & DateTime.Today.Month.ToString & "\V2S.zeta") Then
            System.IO.File.CreateText("C:\Zeta\IXVOZA\ENT\" & DateTime.Today.Year.ToString & DateTime.Today.Month.ToString & "\V2S.zeta").Dispose()
        End If
    End Sub
    ''' <summary>
    ''' For one account, subtracts kmsyn from borc on every row still marked poshrk = 1, clears the
    ''' mark, then calls push_bnkkart with today's date. A second call for the same account finds no
    ''' marked rows but still calls push_bnkkart. Errors are logged and the caller's loop continues.
    ''' </summary>
    Sub AUposslipaktar(ByVal kod_ As String)
        b1sql = "UPDATE tbl_bnkdet SET borc= borc-kmsyn , poshrk = 0 where hsp_kod =@hsp_kod and poshrk =1"

        Try
            cmdR1 = New SqlClient.SqlCommand(b1sql, conR)
            cmdR1.Parameters.AddWithValue("@hsp_kod", kod_)
            cmdR1.ExecuteNonQuery()
            push_bnkkart(kod_, Date.Today.ToShortDateString)

        Catch ex As Exception
            xmesaj("UPT tbl_bnkdet", Err.Description, False)
        End Try
    End Sub
    ''' <summary>
    ''' Walks pending POS slip rows dated up to today on conV, while each update runs on conR, so
    ''' the open reader is not disturbed. The date string follows the current culture, and style 103
    ''' parses it correctly only for day-first formats.
    ''' </summary>
    Sub posslipkontroluyap()
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_bnkdet where poshrk=1 and bi_crt <= convert(datetime,@tarih,103) order by bi_crt", conV)
            cmd2S.Parameters.AddWithValue("@tarih", Date.Today.ToShortDateString)
            dread2S = cmd2S.ExecuteReader
            Do While dread2S.Read
                gegehskop = dread2S("hsp_kod").ToString
                AUposslipaktar(gegehskop)
            Loop
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Reads the newest multi-server row. With no row, Read returns False and the column access
    ''' throws, so the server is cleared and no connection is attempted. A server name must be
    ''' longer than two characters before multiconnection is called.
    ''' </summary>
    Sub multioku()
        Try
            cmd2S = New SqlClient.SqlCommand("Select * from tbl_multiserver order by mdate desc", conS)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            teradi = dread2S("terkod").ToString
            MDI1.Labelmulti.Text = dread2S("terkod").ToString
            multiserver = dread2S("xserver").ToString
            multivt = dread2S("xkatalog").ToString
            multiuser = dread2S("xkullan").ToString
            multipass = dread2S("xsifre").ToString
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            multiserver = ""
            multivt = ""

            dread2S.Close()
            cmd2S.Dispose()
        End Try
        If Len(multiserver) > 2 Then
            multiconnection(multiserver, multivt, multiuser, multipass)
            If intconMulti = 0 Then
                MsgBox("Multi Server Bağlantı Hatası !", MsgBoxStyle.Critical)
            End If
        End If
    End Sub
    Sub yedekkontrolu(ByVal yedeklkasoru_ As String, ByVal vtadi_ As String, ByVal server_ As String, ByVal kullanici_ As String, ByVal sifre_ As String)
        yeddosya = yedeklkasoru_ & "\" & vtadi_ & "_" & DateTime.Today.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & ".bak"
        ysatir1 = "OSQL -S " & server_ & " -U " & kullanici_ & " -P " & sifre_

        ysatir2 = "DECLARE @FleName varchar(1000)"
        ysatir3 = "SELECT @FleName = (SELECT @yeddosya)"
        ysatir4 = "BACKUP DATABASE [" & vtadi_.Replace("]", "]]") & "] TO DISK=@FleName"
        ysatir5 = "GO"
        ysatir6 = "exit"
        ygen = ysatir2 & vbNewLine & ysatir3 & vbNewLine & ysatir4
        If System.IO.File.Exists(yeddosya) = False Then
            xmesaj("INS Yedekleme Denemesi", yeddosya, False)
            Try
                cmd = New SqlClient.SqlCommand(ygen, conS)
                cmd.Parameters.AddWithValue("@yeddosya", yeddosya)
                cmd.ExecuteNonQuery()
                xmesaj("INS Yedekleme Başarılı", yeddosya, False)
            Catch ex As Exception
                MsgBox(Err.Description)
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Shows the failure and counts the attempt. The caller decides whether the count now forces an
    ''' exit.
    ''' </summary>
    Sub sifrebasarisiz()
        MsgBox("Hatalı Kullanıcı Adı / Şifresi", MsgBoxStyle.Exclamation, "Hata")
        gideneme = gideneme + 1
        Exit Sub
    End Sub


    Private Sub tl_devam_Click(sender As Object, e As EventArgs) Handles tl_devam.Click
        giriskontrolleri()
    End Sub
    ''' <summary>
    ''' Loads the row for the typed user name on conR. With no row, Read returns False and the
    ''' column access throws, which clears the group and the login password. The User_ fields come
    ''' from columns with different names, so check this mapping before changing either side.
    ''' </summary>
    Sub kullanicibilgilerial()
        Try
            cmd2R = New SqlClient.SqlCommand("Select * from tbl_kullanici where kul_ad =@kul_ad", conR)
            cmd2R.Parameters.AddWithValue("@kul_ad", txtkullanici.Text)
            dread2R = cmd2R.ExecuteReader
            dread2R.Read()
            User_grup = dread2R("kul_grp").ToString
            Pser_girissifre = dread2R("girissfr").ToString
            Pser_yetkisifre = dread2R("sildzsfr").ToString
            User_id = dread2R("kul_id").ToString
            User_yedek = dread2R("ydklm").ToString
            User_uyariSifre = dread2R("uyrkulysfre").ToString
            User_poss = dread2R("uyrkulfat05").ToString
            User_gecmis = dread2R("gcms").ToString
            User_yenikayit = dread2R("vtanl").ToString
            User_duzeltme = dread2R("uyrpermas").ToString
            User_silme = dread2R("uyrposslip").ToString
            User_vrdipt = dread2R("uyrcekvad").ToString
            User_lst = dread2R("lst").ToString
            User_janda = dread2R("kulsim").ToString
            dread2R.Close()
            cmd2R.Dispose()
        Catch ex As Exception
            User_grup = ""
            User_girissifre = ""
            dread2R.Close()
            cmd2R.Dispose()
        End Try
        ' If either decryption fails, both passwords are cleared. giriskontrolleri then rejects
        ' the login as missing user data.
        Try
            User_girissifre = Mod_enc.AES_Decrypt(Pser_girissifre, "KEY_GIRIS")
            User_yetkisifre = Mod_enc.AES_Decrypt(Pser_yetkisifre, "KEY_YETKI")
        Catch ex As Exception
            User_girissifre = ""
            User_yetkisifre = ""
        End Try
    End Sub

    ''' <summary>
    ''' Reads the active company with exactly this title. fids goes into both firmakul and fir_fids.
    ''' On failure, the company, database and server are cleared, and the message uses the error
    ''' number as its title.
    ''' </summary>
    Sub firmaDBbaglantilari(ByVal firmaad_ As String)
        Try
            CmdAc1 = New OleDbCommand("Select * From TBL_FRMSET where fakt = 1 and  funvan =?", conAC)
            CmdAc1.Parameters.AddWithValue("@funvan", firmaad_)
            DreadAC1 = CmdAc1.ExecuteReader()
            DreadAC1.Read()
            firmakul = DreadAC1("fids").ToString
            fir_db = DreadAC1("fkatalog").ToString
            fir_dbuser = DreadAC1("fkullanici").ToString
            fir_dbpass = DreadAC1("fsifre").ToString
            fir_server = DreadAC1("fserver").ToString
            fir_posgider = DreadAC1("posgider").ToString
            fir_maas = DreadAC1("prsmsgider").ToString
            fir_iskgider = DreadAC1("fisiskgdr").ToString
            fir_bnkmasraf = DreadAC1("bnkmasraf").ToString
            fir_sehir = DreadAC1("defsehir").ToString
            fir_fifark = DreadAC1("ffarkglr").ToString
            fir_akkasa = DreadAC1("vrsykasa").ToString
            fir_dekbaslik = DreadAC1("dekontbaslik").ToString
            fir_dekadres = DreadAC1("dekontadrtel").ToString
            fir_ydkklasor = DreadAC1("ydkklasor").ToString
            fir_kimlik = DreadAC1("aside").ToString
            fir_fids = DreadAC1("fids").ToString

            DreadAC1.Close()
            CmdAc1.Dispose()
        Catch ex As Exception
            firmakul = ""
            fir_db = ""
            fir_server = ""
            MsgBox("Firma Bilgileri Okunamadı !", MsgBoxStyle.Exclamation, Err.Number)
            DreadAC1.Close()
            CmdAc1.Dispose()
        End Try
        ' The branch lookup runs even after a failed company read, using whatever fir_fids holds
        ' at that point.
        aktiffirmabilgial(fir_fids)
        Application.DoEvents()
        ' Without a server, company id or database, no connection is opened and giriskontrolleri
        ' sees the connection flags.
        If fir_server = "" Or firmakul = "" Or fir_db = "" Then
            Exit Sub
        Else
            ' Only a password of exactly "*" selects Windows authentication. Both SQL connections
            ' are then opened with the same four values.
            If fir_dbpass = "*" Then
                gelsstrncn = "Data Source=" & fir_server & ";Database=" & fir_db & ";Integrated Security=SSPI;"
            Else
                gelsstrncn = "Data Source=" & fir_server & ";Database=" & fir_db & ";user=" & fir_dbuser & ";password=" & fir_dbpass & ";"
            End If

            sqlDBstart_S(fir_server, fir_db, fir_dbuser, fir_dbpass)
            Application.DoEvents()
            sqlDBstart_R(fir_server, fir_db, fir_dbuser, fir_dbpass)
        End If
    End Sub

    ''' <summary>
    ''' Submits automatically once the typed length reaches the remembered length. This happens only
    ''' when chkBH is unchecked and the stored length is 2 or more. For example, with LastLen "6",
    ''' the sixth character disables the box and toolbar, and the failure paths enable them again.
    ''' </summary>
    Private Sub txtsifre_TextChanged(sender As Object, e As EventArgs) Handles txtsifre.TextChanged
        If chkBH.Checked = True Then Exit Sub
        If lblsifrelen.Text = "0" Or lblsifrelen.Text = "1" Or lblsifrelen.Text = "" Then Exit Sub

        If Len(txtsifre.Text) >= lblsifrelen.Text * 1 Then
            txtsifre.Enabled = False
            ToolStrip1.Enabled = False
            giriskontrolleri()
        End If
    End Sub


    ''' <summary>
    ''' Opens the general settings form and passes it the six-digit hardware code.
    ''' </summary>
    Private Sub tl_ayarlar_Click(sender As Object, e As EventArgs) Handles tl_ayarlar.Click
        frm_genelayar.Show()
        frm_genelayar.belirle(Labeldisk.Text)
    End Sub

    ''' <summary>
    ''' Reloads the last user, company and password length from the registry.
    ''' </summary>
    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
        sonkullanicivarmi()
    End Sub
End Class
