' Code-behind for a card lookup form: it fills a company list from TBL_FRMSET, takes a typed or
' scanned card number, derives a sub code and a masked display from it, and picks connection
' details for the chosen company. It then opens the terminal connection and loads the card record.
' Work passes through shared flags (mm, meski, intconVOSbag) that kartsorgula resets before each
' call and checks afterwards to decide whether to go on.
Imports System.data.OleDb
Partial Public Class frm_vosislem
    Inherits System.Windows.Forms.Form

    Private Sub frm_vosislem_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        xmesaj("VOS İslem", "Çıkış Yapıldı.")
        Try
            ' Errors during cleanup are swallowed so the form can still close.
            c1r.Clear()
            c1r.Dispose()
        Catch ex As Exception

        End Try
        Try
            C1PrintPreviewControl1.Dispose()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frm_vosislem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = 720
        Me.Height = 502
        PanPic2.Visible = False
        firmayukle()
    End Sub
    Public Sub belirle()
        lbltarih1.Text = Now.ToString("dd MMMM yyyy dddd")
        Try
            txtkartno.Focus()
        Catch ex As Exception

        End Try
    End Sub
    Public Sub firmayukle()
        cmbfirma.Items.Clear()
        ' "Aktif" is always item 0; kartsorgula treats it as a separate path that matches the card
        ' by its sub code rather than by company.
        cmbfirma.Items.Add("Aktif")
        'firma listesi
        Try
            CmdAc2 = New OleDbCommand("Select funvan From TBL_FRMSET where fakt =1  order by funvan", conAC)
            DreadAC2 = CmdAc2.ExecuteReader
            Do While DreadAC2.Read = True
                cmbfirma.Items.Add(DreadAC2.Item("funvan").ToString)
            Loop
            DreadAC2.Close()
            CmdAc2.Dispose()
        Catch ex As Exception
            DreadAC2.Close()
            CmdAc2.Dispose()
        End Try
        Try
            ' Selects the main window's company. If setting the text throws, the first item
            ' ("Aktif") is chosen instead.
            cmbfirma.Text = MDI1.Labelfirma.Text
        Catch ex As Exception
            Try
                cmbfirma.SelectedIndex = 0
            Catch ex1 As Exception

            End Try

        End Try
    End Sub

    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı..")
        Me.Close()
    End Sub

    Private Sub txtkartno_GotFocus(sender As Object, e As EventArgs) Handles txtkartno.GotFocus
        tlmesaj.Text = "Kart Okutunuz.."
    End Sub

    Private Sub txtkartno_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtkartno.KeyPress
        ' Enter runs the lookup. It is also a non-digit key, so the check below marks it handled
        ' as well.
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            kartsorgula()
        End If
        ' Only digits, backspace (8) and comma get through; every other key is dropped.
        If Char.IsDigit(e.KeyChar) = False Then
            If Not e.KeyChar = ChrW(8) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If

            End If
        End If
    End Sub
    Public Sub kartsorgula()
        txtkartno.Text = Trim(txtkartno.Text)
        ' Eight characters is the minimum because the else branch reads characters 5 to 8 as the
        ' sub code.
        If Len(txtkartno.Text) < 8 Then
            MsgBox("Geçersiz Kart !")
            Exit Sub
        End If
        ' With RX65.ati present, the sub code is fixed at "1010" and the typed number is shown
        ' masked but left as it is.
        If System.IO.File.Exists(Application.StartupPath & "\ATI\RX65.ati") = True Then
            kartsub = "1010"
            Labelkrkartno.Text = txtkartno.Text.Substring(0, 4) & " XXXX " & Microsoft.VisualBasic.Right(txtkartno.Text, 4)
            lblKARTsub.Text = kartsub
        Else
            ' For 1234567890123456 the sub code is 5678, taken before any shortening below.
            kartsub = txtkartno.Text.Substring(4, 4)
            If System.IO.File.Exists(Application.StartupPath & "\ATI\nosubs.ati") = False Then
                ' A number of 15 or more characters keeps its first 4 and up to 8 characters from
                ' position 9, so the 16-digit example becomes 123490123456. Shorter numbers keep
                ' their first 4 and last 4 characters.
                If Len(txtkartno.Text) > 14 Then
                    txtkartno.Text = txtkartno.Text.Substring(0, 4) & Mid(txtkartno.Text, 9, 8)
                Else
                    'len=12
                    txtkartno.Text = txtkartno.Text.Substring(0, 4) & Microsoft.VisualBasic.Right(txtkartno.Text, 4)
                End If
            End If
            ' The label shows the first and last 4 characters, so the 16-digit example appears as
            ' 1234 XXXX 3456.
            Labelkrkartno.Text = txtkartno.Text.Substring(0, 4) & " XXXX " & Microsoft.VisualBasic.Right(txtkartno.Text, 4)
            lblKARTsub.Text = kartsub
        End If
        If cmbfirma.Text = "Aktif" Then
            FFkullanici = ""
            ' mm is cleared so that only terminaloku setting it can let the lookup continue with
            ' the sub code.
            mm = 0
            terminaloku(lblKARTsub.Text)
            If mm = 0 Then
                MsgBox("Kart Geçerli Terminal Tanımlarından Herhangi Birisiyle Uyuşmuyor !", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            Labelsecur.Text = "1"
            ' meski stays 0 unless firmaconoku reads the company row without error.
            meski = 0
            firmaconoku()
            If meski = 0 Then
                MsgBox("Firma Bağlantısı Okunamadı !")
                Exit Sub
            End If
        End If
        Labelsecur.Text = "1"
        intconVOSbag = 0
        ' When this test file exists, the catalog name is shown before connecting.
        If System.IO.File.Exists("C:\Ati\IXVOZA\ATI\test.txt") = True Then MsgBox(Labelkatalog.Text)
        ' The server and catalog labels and the FF credentials must have been filled by one of the
        ' two branches above.
        sqlDBstart_VOSTERMINAL(Labelserverad.Text, Labelkatalog.Text, FFkullanici, FFsifre)
        If intconVOSbag = 0 Then
            MsgBox("Terminal Bağlantısı Kurulamadı !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        kartbilgisioku()
        ' An empty company-name label after kartbilgisioku means no record matched the card.
        If Labelfirmaad.Text = "" Then
            MsgBox("Kart Kayıtlı Değil !", MsgBoxStyle.Exclamation, "Kayıt Yok")
            tlmesaj.Text = "Kart Bilgisine Ulaşılamadı !"
            Exit Sub
        End If
        TabC1.SelectedIndex = 1
        Try
            btn_k1_online.Focus()
        Catch ex As Exception

        End Try

    End Sub
    Public Sub firmaconoku()
        Labeltermadi.Text = cmbfirma.Text
        FFkullanici = ""
        FFsifre = ""
        'settings bağlantı komutunu oku
        meski = 0
        Try
            ' The query is parameterized on the selected company title and only its first row is
            ' read.
            CmdAc2 = New OleDbCommand("Select * From TBL_FRMSET where funvan = ?", conAC)
            CmdAc2.Parameters.AddWithValue("@funvan", cmbfirma.Text)
            DreadAC2 = CmdAc2.ExecuteReader
            ' If no row exists, Read returns False and the Item calls below throw, so meski stays
            ' 0.
            DreadAC2.Read()
            If MDI1.Labelfirma.Text = cmbfirma.Text Then
                Labeltermtip.Text = "Merkez"
            Else
                Labeltermtip.Text = "Terminal"
            End If
            Labelserverad.Text = DreadAC2.Item("fserver").ToString
            Labelkatalog.Text = DreadAC2.Item("fkatalog").ToString
            FFkullanici = DreadAC2.Item("fkullanici").ToString
            FFsifre = DreadAC2.Item("fsifre").ToString
            ' Only the last character of fids is kept as the terminal number.
            Labeltrmno.Text = Microsoft.VisualBasic.Right(DreadAC2.Item("fids").ToString, 1)
            Labelonchkod.Text = DreadAC2.Item("onchkod").ToString
            Labelonkartno.Text = DreadAC2.Item("onkartno").ToString
            DreadAC2.Close()
            CmdAc2.Dispose()
            meski = 1
        Catch ex As Exception
            meski = 0
            FFkullanici = ""
            FFsifre = ""
            DreadAC2.Close()
            CmdAc2.Dispose()
        End Try
        ' The personnel and stock lists are reloaded even when reading the company row failed.
        Combopersonel.Items.Clear()
        Mod_combo.cmb_yukleprsmst(Combopersonel)
        Combostok.Items.Clear()
        Mod_combo.cmb_yukleakrstok(Combostok)
    End Sub

    Public Sub musteriresimgoster()
        PanPic2.Visible = False
        ' The old image is held so it can be disposed after it has been replaced, never while it
        ' is still displayed.
        Dim eskiresim As Image = PictureBox1.Image

        Try
            PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
            Using img As Image = Image.FromFile(Labelresimyol.Text)
                ' Copying into a new Bitmap lets the Using block dispose the file-backed image, so
                ' the file is not left open.
                PictureBox1.Image = New Bitmap(img)
            End Using
        Catch
            ' A missing or unreadable path clears the picture and shows PanPic2 instead.
            PictureBox1.Image = Nothing
            PanPic2.Visible = True
        End Try
        If eskiresim IsNot Nothing Then eskiresim.Dispose()
    End Sub

End Class
