' Builds a machine- and firm-specific serial string and fetches the reply stored for it on a
' database server. disklik reads the C: drive serial through the late-bound
' Scripting.FileSystemObject COM object and passes it to diskanaliz, which reduces it to six digit
' characters in Labeldisk and lbldiser. ayarseri7 splits a four-character firm id and mixes it
' with the digits in diay1 through diay6 to fill txtseri. firmaDBbaglantilari loads the firm's
' server settings and id, and btnbekle_Click looks up txtseri in tbl_p8ans2. The methods share
' form-level fields and label texts, so each step reads what an earlier one left there.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class frm_lisans1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the second, third and fourth characters of the firm id reach the serial; firid1 is
    ''' split off but not concatenated.
    ''' </summary>
    Public Sub ayarseri7(ByVal firmaidsag3 As String) 'seri sifreleme
        firid1 = Microsoft.VisualBasic.Left(firmaidsag3, 1)
        firid2 = Mid(firmaidsag3, 2, 1)
        firid3 = Mid(firmaidsag3, 3, 1)
        firid4 = Mid(firmaidsag3, 4, 1)

        ' The fourth firm-id character, compared by numeric value, picks one of two lookup tables:
        ' "0" to "4" take the first, anything higher takes the second. For example "1237" has
        ' firid4 = "7", so with diay1 = 0 the second table sets ceser1 to "34A".
        If firid4 * 1 < 5 Then
            ' Each diayN digit from 0 to 9 selects a three-character code for ceserN. A value
            ' outside 0 to 9 matches no line and leaves ceserN with whatever it held before.
            If diay1 * 1 = 0 Then ceser1 = "13A"
            If diay1 * 1 = 1 Then ceser1 = "14S"
            If diay1 * 1 = 2 Then ceser1 = "25D"
            If diay1 * 1 = 3 Then ceser1 = "26F"
            If diay1 * 1 = 4 Then ceser1 = "37G"
            If diay1 * 1 = 5 Then ceser1 = "38H"
            If diay1 * 1 = 6 Then ceser1 = "49K"
            If diay1 * 1 = 7 Then ceser1 = "40L"
            If diay1 * 1 = 8 Then ceser1 = "51Z"
            If diay1 * 1 = 9 Then ceser1 = "52C"
            If diay2 * 1 = 0 Then ceser2 = "63V"
            If diay2 * 1 = 1 Then ceser2 = "64B"
            If diay2 * 1 = 2 Then ceser2 = "75N"
            If diay2 * 1 = 3 Then ceser2 = "76M"
            If diay2 * 1 = 4 Then ceser2 = "87E"
            If diay2 * 1 = 5 Then ceser2 = "88R"
            If diay2 * 1 = 6 Then ceser2 = "99T"
            If diay2 * 1 = 7 Then ceser2 = "90Y"
            If diay2 * 1 = 8 Then ceser2 = "01U"
            If diay2 * 1 = 9 Then ceser2 = "02A"
            If diay3 * 1 = 0 Then ceser3 = "13S"
            If diay3 * 1 = 1 Then ceser3 = "14D"
            If diay3 * 1 = 2 Then ceser3 = "25F"
            If diay3 * 1 = 3 Then ceser3 = "26G"
            If diay3 * 1 = 4 Then ceser3 = "37H"
            If diay3 * 1 = 5 Then ceser3 = "38K"
            If diay3 * 1 = 6 Then ceser3 = "49L"
            If diay3 * 1 = 7 Then ceser3 = "40Z"
            If diay3 * 1 = 8 Then ceser3 = "51C"
            If diay3 * 1 = 9 Then ceser3 = "52V"
            If diay4 * 1 = 0 Then ceser4 = "63B"
            If diay4 * 1 = 1 Then ceser4 = "64N"
            If diay4 * 1 = 2 Then ceser4 = "75M"
            If diay4 * 1 = 3 Then ceser4 = "76A"
            If diay4 * 1 = 4 Then ceser4 = "87S"
            If diay4 * 1 = 5 Then ceser4 = "88A"
            If diay4 * 1 = 6 Then ceser4 = "99S"
            If diay4 * 1 = 7 Then ceser4 = "90D"
            If diay4 * 1 = 8 Then ceser4 = "01F"
            If diay4 * 1 = 9 Then ceser4 = "02G"
            If diay5 * 1 = 0 Then ceser5 = "13H"
            If diay5 * 1 = 1 Then ceser5 = "14K"
            If diay5 * 1 = 2 Then ceser5 = "25L"
            If diay5 * 1 = 3 Then ceser5 = "26Z"
            If diay5 * 1 = 4 Then ceser5 = "37C"
            If diay5 * 1 = 5 Then ceser5 = "38V"
            If diay5 * 1 = 6 Then ceser5 = "49B"
            If diay5 * 1 = 7 Then ceser5 = "40N"
            If diay5 * 1 = 8 Then ceser5 = "51M"
            If diay5 * 1 = 9 Then ceser5 = "52Z"
            If diay6 * 1 = 0 Then ceser6 = "63A"
            If diay6 * 1 = 1 Then ceser6 = "64S"
            If diay6 * 1 = 2 Then ceser6 = "75D"
            If diay6 * 1 = 3 Then ceser6 = "76E"
            If diay6 * 1 = 4 Then ceser6 = "87R"
            If diay6 * 1 = 5 Then ceser6 = "88T"
            If diay6 * 1 = 6 Then ceser6 = "99Y"
            If diay6 * 1 = 7 Then ceser6 = "90A"
            If diay6 * 1 = 8 Then ceser6 = "01S"
            If diay6 * 1 = 9 Then ceser6 = "02D"

        Else
            If diay1 * 1 = 0 Then ceser1 = "34A"
            If diay1 * 1 = 1 Then ceser1 = "35S"
            If diay1 * 1 = 2 Then ceser1 = "46D"
            If diay1 * 1 = 3 Then ceser1 = "47F"
            If diay1 * 1 = 4 Then ceser1 = "58G"
            If diay1 * 1 = 5 Then ceser1 = "59H"
            If diay1 * 1 = 6 Then ceser1 = "60K"
            If diay1 * 1 = 7 Then ceser1 = "61L"
            If diay1 * 1 = 8 Then ceser1 = "72Z"
            If diay1 * 1 = 9 Then ceser1 = "73C"
            If diay2 * 1 = 0 Then ceser2 = "84V"
            If diay2 * 1 = 1 Then ceser2 = "85B"
            If diay2 * 1 = 2 Then ceser2 = "96N"
            If diay2 * 1 = 3 Then ceser2 = "97M"
            If diay2 * 1 = 4 Then ceser2 = "08A"
            If diay2 * 1 = 5 Then ceser2 = "09S"
            If diay2 * 1 = 6 Then ceser2 = "10D"
            If diay2 * 1 = 7 Then ceser2 = "11F"
            If diay2 * 1 = 8 Then ceser2 = "22G"
            If diay2 * 1 = 9 Then ceser2 = "23H"
            If diay3 * 1 = 0 Then ceser3 = "34K"
            If diay3 * 1 = 1 Then ceser3 = "35L"
            If diay3 * 1 = 2 Then ceser3 = "46E"
            If diay3 * 1 = 3 Then ceser3 = "47R"
            If diay3 * 1 = 4 Then ceser3 = "58T"
            If diay3 * 1 = 5 Then ceser3 = "59Y"
            If diay3 * 1 = 6 Then ceser3 = "60U"
            If diay3 * 1 = 7 Then ceser3 = "61A"
            If diay3 * 1 = 8 Then ceser3 = "72S"
            If diay3 * 1 = 9 Then ceser3 = "73D"
            If diay4 * 1 = 0 Then ceser4 = "84F"
            If diay4 * 1 = 1 Then ceser4 = "85G"
            If diay4 * 1 = 2 Then ceser4 = "96H"
            If diay4 * 1 = 3 Then ceser4 = "97K"
            If diay4 * 1 = 4 Then ceser4 = "08L"
            If diay4 * 1 = 5 Then ceser4 = "09Z"
            If diay4 * 1 = 6 Then ceser4 = "10C"
            If diay4 * 1 = 7 Then ceser4 = "11V"
            If diay4 * 1 = 8 Then ceser4 = "22B"
            If diay4 * 1 = 9 Then ceser4 = "23N"
            If diay5 * 1 = 0 Then ceser5 = "34M"
            If diay5 * 1 = 1 Then ceser5 = "35A"
            If diay5 * 1 = 2 Then ceser5 = "46A"
            If diay5 * 1 = 3 Then ceser5 = "47D"
            If diay5 * 1 = 4 Then ceser5 = "58D"
            If diay5 * 1 = 5 Then ceser5 = "59F"
            If diay5 * 1 = 6 Then ceser5 = "60H"
            If diay5 * 1 = 7 Then ceser5 = "61A"
            If diay5 * 1 = 8 Then ceser5 = "72S"
            If diay5 * 1 = 9 Then ceser5 = "73D"
            If diay6 * 1 = 0 Then ceser6 = "84F"
            If diay6 * 1 = 1 Then ceser6 = "85G"
            If diay6 * 1 = 2 Then ceser6 = "96Z"
            If diay6 * 1 = 3 Then ceser6 = "97C"
            If diay6 * 1 = 4 Then ceser6 = "08V"
            If diay6 * 1 = 5 Then ceser6 = "09B"
            If diay6 * 1 = 6 Then ceser6 = "10B"
            If diay6 * 1 = 7 Then ceser6 = "11N"
            If diay6 * 1 = 8 Then ceser6 = "22M"
            If diay6 * 1 = 9 Then ceser6 = "23E"
        End If
        ' The codes and raw characters are interleaved in a fixed order, with diay3 and diay4
        ' appearing only through their codes. With single-character digits this gives 25
        ' characters after the Labelayrac prefix: six codes of three characters plus seven single
        ' characters.
        txtseri.Text = Labelayrac.Text & ceser1 & diay1 & ceser2 & diay6 & ceser3 & firid3 & firid4 & ceser4 & ceser5 & ceser6 & diay2 & diay5 & firid2

    End Sub

    ''' <summary>
    ''' Keeps only the first six characters of the drive serial text so the result is a six-digit
    ''' string.
    ''' </summary>
    Public Sub diskanaliz()
        disk1 = Microsoft.VisualBasic.Left(Labeldi.Text, 1)
        disk2 = Mid(Labeldi.Text, 2, 1)
        disk3 = Mid(Labeldi.Text, 3, 1)
        disk4 = Mid(Labeldi.Text, 4, 1)
        disk5 = Mid(Labeldi.Text, 5, 1)
        disk6 = Mid(Labeldi.Text, 6, 1)
        ' A negative serial number starts with "-", so the sign becomes "0" rather than being
        ' dropped, which keeps the later positions in place.
        If disk1 = "-" Then disk1 = "0"
        If disk2 = "-" Then disk2 = "0"
        If disk3 = "-" Then disk3 = "0"
        If disk4 = "-" Then disk4 = "0"
        If disk5 = "-" Then disk5 = "0"
        If disk6 = "-" Then disk6 = "0"
        ' Each check replaces a character that fails numeric conversion with "0". These calls must
        ' follow the "-" replacement, because they overwrite the same fields.
        disk1kontrol()
        disk2kontrol()
        disk3kontrol()
        disk4kontrol()
        disk5kontrol()
        disk6kontrol()

        ' lbldiser receives a copy of the same six characters.
        Labeldisk.Text = disk1 & disk2 & disk3 & disk4 & disk5 & disk6
        lbldiser.Text = Labeldisk.Text

    End Sub
    ''' <summary>
    ''' On any failure Labeldi becomes "0" and diskanaliz is not called. Labeldisk and lbldiser then
    ''' keep their previous text.
    ''' </summary>
    Public Sub disklik()
        Try
            fileSystemObject = CreateObject("Scripting.FileSystemObject")
            Dim driveLetter As String = "C:\"
            ' GetAbsolutePathName and GetDriveName reduce the fixed path "C:\" to its drive name
            ' before GetDrive is called.
            drive = fileSystemObject.GetDrive(fileSystemObject.GetDriveName(fileSystemObject.GetAbsolutePathName(driveLetter)))
            Labeldi.Text = drive.SerialNumber.ToString
            diskanaliz()
        Catch ex As Exception
            Labeldi.Text = "0"
        End Try
    End Sub
    ''' <summary>
    ''' Multiplying by 1 is used only as a numeric test: the product goes to fvr, and the catch is
    ''' what resets a non-numeric character to "0".
    ''' </summary>
    Public Sub disk6kontrol()
        Try
            fvr = disk6 * 1
            disk6 = disk6
        Catch ex As Exception
            disk6 = "0"
        End Try
    End Sub
    Public Sub disk5kontrol()
        Try
            fvr = disk5 * 1
            disk5 = disk5
        Catch ex As Exception
            disk5 = "0"
        End Try
    End Sub
    Public Sub disk4kontrol()
        Try
            fvr = disk4 * 1
            disk4 = disk4
        Catch ex As Exception
            disk4 = "0"
        End Try
    End Sub
    Public Sub disk3kontrol()
        Try
            fvr = disk3 * 1
            disk3 = disk3
        Catch ex As Exception
            disk3 = "0"
        End Try
    End Sub
    Public Sub disk2kontrol()
        Try
            fvr = disk2 * 1
            disk2 = disk2
        Catch ex As Exception
            disk2 = "0"
        End Try
    End Sub
    Public Sub disk1kontrol()
        Try
            fvr = disk1 * 1
            disk1 = disk1
        Catch ex As Exception
            disk1 = "0"
        End Try
    End Sub
    ''' <summary>
    ''' Only the first active row (fakt = 1) whose funvan equals the given title is read. With no
    ''' such row, Read returns False, the column access throws, and the catch path runs.
    ''' </summary>
    Public Sub firmaDBbaglantilari(ByVal firmaad_ As String)
        Try
            CmdAc1 = New OleDbCommand("Select * From TBL_FRMSET where fakt = 1 and funvan = ?", conAC)
            CmdAc1.Parameters.AddWithValue("@funvan", If(firmaad_, ""))
            DreadAC1 = CmdAc1.ExecuteReader
            DreadAC1.Read()
            fir_db = DreadAC1("fkatalog").ToString
            fir_dbuser = DreadAC1("fkullanici").ToString
            fir_dbpass = DreadAC1("fsifre").ToString
            fir_server = DreadAC1("fserver").ToString
            fir_fids = DreadAC1("aside").ToString

            DreadAC1.Close()
            CmdAc1.Dispose()
        Catch ex As Exception
            ' The catch clears only the server and catalog names, which is what makes the later
            ' check exit. The user, password and fir_fids fields keep their earlier values.
            fir_db = ""
            fir_server = ""
            MsgBox("Firma Bilgileri Okunamadı !", MsgBoxStyle.Exclamation, Err.Number)
            DreadAC1.Close()
            CmdAc1.Dispose()
        End Try
        ' Pads by a single "0" only, so "12" becomes "120" and still falls short of four
        ' characters. A value that is already four or more characters is left unchanged.
        If Len(fir_fids) < 4 Then fir_fids = fir_fids & "0"
        lblfirmaid.Text = fir_fids
        ' Because the S and R calls are skipped when either name is empty, a failed or empty
        ' lookup never reaches them.
        If fir_server = "" Or fir_db = "" Then Exit Sub

        ' DoEvents lets the form process pending messages between the two calls, which run in this
        ' fixed order.
        sqlDBstart_S(fir_server, fir_db, fir_dbuser, fir_dbpass)
        Application.DoEvents()
        sqlDBstart_R(fir_server, fir_db, fir_dbuser, fir_dbpass)

    End Sub

    ''' <summary>
    ''' Counts down the number held in lbsure's text and keeps btnkaydet disabled while it runs.
    ''' Starting from "3", the ticks show 2, 1, 0 and then -1; at -1 the caption is restored,
    ''' btnbekle is enabled and the timer stops, so it takes four ticks.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        lbsure.Text = lbsure.Text * 1 - 1
        btnbekle.Text = "ValtaVo (" & lbsure.Text & ")"
        btnkaydet.Enabled = False
        If lbsure.Text * 1 < 0 Then
            btnbekle.Text = "ValtaVo"
            btnbekle.Enabled = True
            Timer1.Enabled = False
        End If

    End Sub

    Private Sub btnbekle_Click(sender As Object, e As EventArgs) Handles btnbekle.Click
        ' An empty serial skips the query entirely, and txtaticevap keeps its current text.
        If txtseri.Text = "" Then Exit Sub
        Try
            cmd = New SqlCommand("select xcvpx from tbl_p8ans2  where xseri = @xseri", conati)
            cmd.Parameters.AddWithValue("@xseri", txtseri.Text)
            dread = cmd.ExecuteReader
            ' Only the first matching row is used. With no match, Read returns False and reading
            ' xcvpx throws, so the failure message is shown.
            dread.Read()
            txtaticevap.Text = dread("xcvpx").ToString
            dread.Close()
            cmd.Dispose()
        Catch ex As Exception
            txtaticevap.Text = "ValtaVo Üyeliği Doğrulanamadı !"
            dread.Close()
            cmd.Dispose()
        End Try
        ' A NULL or empty xcvpx becomes an empty string through ToString and is then replaced by
        ' the pending message. The longer failure text from the catch is never replaced here.
        If Len(txtaticevap.Text) < 2 Then txtaticevap.Text = "Henüz Onay Aşamasında"

    End Sub
End Class
