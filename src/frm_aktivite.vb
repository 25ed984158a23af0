''' <summary>
''' Builds a request code from a six-character disk number and checks a two-part activation key
''' against that disk number. The caller must run belirle first. It loads the company list, stores
''' the disk number in lbldiskno, and fixes a one-digit selector in lblzaman from the last digit of
''' the current minute. seriolustur and cocumle both branch on that stored digit, so the code shown
''' and the key check use selector groups fixed at the same moment. Generating fills cle1–cle5 from
''' one seria table set. Checking fills dasg1–dasg4 from one cozum set and compares them with the
''' first four disk digits; a match writes the encrypted disk number to the registry, and a separate
''' button sends the request code to a remote SQL Server table.
''' </summary>
Public Class frm_aktivite
    ''' <summary>
    ''' Counts failed key checks for this form instance. It is reset to 0 on Load and rises by one
    ''' per mismatch, so the form closes on the third failure (0→1→2→3, and 3 &gt; 2).
    ''' </summary>
    Dim anadene As Integer
    ''' <summary>
    ''' cle1–cle5 hold the four-character pieces of the request code set by the seria procedures.
    ''' caz1–caz4 hold three-character slices of the typed key. strSql2 holds the insert statement
    ''' text.
    ''' </summary>
    Dim cle1, cle2, caz1, caz2, cle3, cle4, cle5, strSql2 As String
    ''' <summary>
    ''' disk1–disk5 are single characters of lbldiskno. Each one chooses one row in its own column
    ''' of the active seria table.
    ''' </summary>
    Dim cle6, disk1, disk2, disk3, caz3, caz4, disk4, disk5, disk6 As String
    ''' <summary>
    ''' dasg1–dasg4 are the digits recovered from the typed key. okunandasg is their concatenation,
    ''' which is compared with the first four characters of the disk number.
    ''' </summary>
    Dim dasg1, dasg2, dasg3, dasg4, caz5, caz6, okunandasg As String
    ''' <summary>
    ''' Machine name and user name, read in belirle only to build the explanatory text in
    ''' Labelbilgi.
    ''' </summary>
    Dim bilgad, kulgad As String


    ''' <summary>
    ''' Runs once when the form is first shown. It fixes the window size and zeroes the
    ''' failed-attempt counter, so the three-try limit applies per opening of the form.
    ''' </summary>
    Private Sub frm_aktivite_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = 514
        Me.Height = 322
        anadene = 0
    End Sub

    ''' <summary>
    ''' Command and reader fields shared by firmalaryukle. conAC is not assigned in this class, and
    ''' OleDbCommand.ExecuteReader requires an open connection, so conAC must already be open when
    ''' the list is loaded.
    ''' </summary>
    Dim CmdAc1, CmdAc2 As OleDb.OleDbCommand
    Dim DreadAC1, DreadAC2 As OleDb.OleDbDataReader

    ''' <summary>
    ''' Fills cmbfirma with the funvan column of TBL_FRMSET rows whose fakt is 1, sorted
    ''' alphabetically. The list is cleared first, so repeated calls do not duplicate entries. On a
    ''' query error the list stays empty or partially filled and no message is shown.
    ''' </summary>
    Public Sub firmalaryukle()
        cmbfirma.Items.Clear()
        Try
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
        ' Setting index 0 on an empty list throws. The empty catch swallows that, leaving no
        ' selection, and Button1_Click then refuses to continue because cmbfirma.Text is empty.
        Try
            cmbfirma.SelectedIndex = 0
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Entry point the caller uses before showing the form. diskno_ needs at least six characters
    ''' because seriolustur reads positions 0 to 5. Those characters should be digits, since each is
    ''' multiplied by 1 and Visual Basic then converts it to a number, raising an exception for
    ''' non-numeric text.
    ''' </summary>
    Public Sub belirle(diskno_ As String)
        firmalaryukle()
        lbldiskno.Text = diskno_
        ' The selector is captured here once and reused by both seriolustur and cocumle. A key
        ' produced for one selector group is therefore checked against the same group for as long
        ' as this form stays open.
        lblzaman.Text = TimeOfDay.Minute.ToString
        lblzaman.Text = Trim(lblzaman.Text)
        ' Keeps only the last digit of the minute. At 10:37 Minute is 37, giving "37" and then
        ' "7"; at 10:05 Minute is 5, giving "5". The selector is always a single digit from 0 to
        ' 9.
        lblzaman.Text = Microsoft.VisualBasic.Right(lblzaman.Text, 1)
        bilgad = My.Computer.Name
        kulgad = My.User.Name
        Labelbilgi.Text = "Aktivasyon işlemi, " & bilgad & " isimli bilgisayarınızda, " & kulgad & _
            " kullanıcısına ait depolama alanında Petworks-6 ürününün aktif edilmesini gerçekleştirir. Aktivasyon işlemi, lisanslama sonrası yapılmalıdır."
        ' Takes the first 16 characters of the culture-formatted current time. With a dd.MM.yyyy
        ' HH:mm:ss pattern that keeps the date plus hours and minutes and drops the seconds; a
        ' culture whose text is shorter than 16 characters would make Substring throw.
        ToolStripStatusLabel1.Text = Now.ToString.Substring(0, 16)
    End Sub


    ''' <summary>
    ''' Splits the disk number into single characters and then runs exactly one seria procedure,
    ''' chosen by the selector digit. It finishes by writing the assembled request code into lblak.
    ''' </summary>
    Public Sub seriolustur()
        disk1 = lbldiskno.Text.Substring(0, 1)
        disk2 = lbldiskno.Text.Substring(1, 1)
        disk3 = lbldiskno.Text.Substring(2, 1)
        disk4 = lbldiskno.Text.Substring(3, 1)
        disk5 = lbldiskno.Text.Substring(4, 1)
        disk6 = lbldiskno.Text.Substring(5, 1)
        ' Maps the selector to a table set: 0–6 each use their own set, 7 reuses seria5, 8 reuses
        ' seria4, 9 reuses seria3, and anything else falls back to seria0. For example, selector
        ' "8" runs seria4, the same tables as selector "4".
        If lblzaman.Text * 1 = 0 Then
            seria0()
        ElseIf lblzaman.Text * 1 = 1 Then
            seria1()
        ElseIf lblzaman.Text * 1 = 2 Then
            seria2()
        ElseIf lblzaman.Text * 1 = 3 Then
            seria3()
        ElseIf lblzaman.Text * 1 = 4 Then
            seria4()
        ElseIf lblzaman.Text * 1 = 5 Then
            seria5()
        ElseIf lblzaman.Text * 1 = 6 Then
            seria6()
        ElseIf lblzaman.Text * 1 = 7 Then
            seria5()
        ElseIf lblzaman.Text * 1 = 8 Then
            seria4()
        ElseIf lblzaman.Text * 1 = 9 Then
            seria3()
        Else
            seria0()
        End If
        ' Layout of the code: cle1 and cle2 (8 characters), then the selector digit, then cle3, a
        ' dash, then cle4 and cle5. That gives 4+4+1+4+1+4+4 = 22 characters, with the selector as
        ' the 9th character.
        lblak.Text = cle1 & cle2 & lblzaman.Text & cle3 & "-" & cle4 & cle5
    End Sub


    ''' <summary>
    ''' Table set used for selector 0 and as the fallback. Each of disk1 to disk5 picks one of ten
    ''' fixed strings for cle1 to cle5 respectively. Every If is evaluated independently, and any
    ''' digit 0–9 matches exactly one line per block, so all five pieces are always overwritten.
    ''' </summary>
    Public Sub seria0()
        If disk1 * 1 = 0 Then cle1 = "E128"
        If disk1 * 1 = 1 Then cle1 = "R149"
        If disk1 * 1 = 2 Then cle1 = "T160"
        If disk1 * 1 = 3 Then cle1 = "G381"
        If disk1 * 1 = 4 Then cle1 = "F302"
        If disk1 * 1 = 5 Then cle1 = "D323"
        If disk1 * 1 = 6 Then cle1 = "E544"
        If disk1 * 1 = 7 Then cle1 = "R565"
        If disk1 * 1 = 8 Then cle1 = "T586"
        If disk1 * 1 = 9 Then cle1 = "G707"

        ' cle2 depends only on disk2; each later block likewise depends only on its own disk
        ' character.
        If disk2 * 1 = 0 Then cle2 = "V728"
        If disk2 * 1 = 1 Then cle2 = "B749"
        If disk2 * 1 = 2 Then cle2 = "N960"
        If disk2 * 1 = 3 Then cle2 = "E981"
        If disk2 * 1 = 4 Then cle2 = "R902"
        If disk2 * 1 = 5 Then cle2 = "T123"
        If disk2 * 1 = 6 Then cle2 = "D144"
        If disk2 * 1 = 7 Then cle2 = "F165"
        If disk2 * 1 = 8 Then cle2 = "G386"
        If disk2 * 1 = 9 Then cle2 = "C307"


        If disk3 * 1 = 0 Then cle3 = "V328"
        If disk3 * 1 = 1 Then cle3 = "B549"
        If disk3 * 1 = 2 Then cle3 = "E560"
        If disk3 * 1 = 3 Then cle3 = "R581"
        If disk3 * 1 = 4 Then cle3 = "F702"
        If disk3 * 1 = 5 Then cle3 = "V723"
        If disk3 * 1 = 6 Then cle3 = "C744"
        If disk3 * 1 = 7 Then cle3 = "B965"
        If disk3 * 1 = 8 Then cle3 = "N986"
        If disk3 * 1 = 9 Then cle3 = "M907"

        If disk4 * 1 = 0 Then cle4 = "G128"
        If disk4 * 1 = 1 Then cle4 = "H149"
        If disk4 * 1 = 2 Then cle4 = "F160"
        If disk4 * 1 = 3 Then cle4 = "D381"
        If disk4 * 1 = 4 Then cle4 = "R302"
        If disk4 * 1 = 5 Then cle4 = "E323"
        If disk4 * 1 = 6 Then cle4 = "S544"
        If disk4 * 1 = 7 Then cle4 = "A565"
        If disk4 * 1 = 8 Then cle4 = "D586"
        If disk4 * 1 = 9 Then cle4 = "F707"

        If disk5 * 1 = 0 Then cle5 = "A728"
        If disk5 * 1 = 1 Then cle5 = "H749"
        If disk5 * 1 = 2 Then cle5 = "Y960"
        If disk5 * 1 = 3 Then cle5 = "T981"
        If disk5 * 1 = 4 Then cle5 = "R902"
        If disk5 * 1 = 5 Then cle5 = "D123"
        If disk5 * 1 = 6 Then cle5 = "F144"
        If disk5 * 1 = 7 Then cle5 = "S165"
        If disk5 * 1 = 8 Then cle5 = "A386"
        If disk5 * 1 = 9 Then cle5 = "C307"
    End Sub

    ''' <summary>
    ''' Same structure as seria0 with its own ten entries per position; it is reached only when the
    ''' selector is 1.
    ''' </summary>
    Public Sub seria1()
        If disk1 * 1 = 0 Then cle1 = "1F28"
        If disk1 * 1 = 1 Then cle1 = "1D29"
        If disk1 * 1 = 2 Then cle1 = "1S40"
        If disk1 * 1 = 3 Then cle1 = "3A41"
        If disk1 * 1 = 4 Then cle1 = "3F62"
        If disk1 * 1 = 5 Then cle1 = "3D63"
        If disk1 * 1 = 6 Then cle1 = "5S84"
        If disk1 * 1 = 7 Then cle1 = "5A85"
        If disk1 * 1 = 8 Then cle1 = "5F06"
        If disk1 * 1 = 9 Then cle1 = "7D07"

        If disk2 * 1 = 0 Then cle2 = "7S28"
        If disk2 * 1 = 1 Then cle2 = "7A29"
        If disk2 * 1 = 2 Then cle2 = "9E40"
        If disk2 * 1 = 3 Then cle2 = "9R41"
        If disk2 * 1 = 4 Then cle2 = "9T62"
        If disk2 * 1 = 5 Then cle2 = "1G63"
        If disk2 * 1 = 6 Then cle2 = "1F84"
        If disk2 * 1 = 7 Then cle2 = "1D85"
        If disk2 * 1 = 8 Then cle2 = "3S06"
        If disk2 * 1 = 9 Then cle2 = "3A07"

        If disk3 * 1 = 0 Then cle3 = "3Z28"
        If disk3 * 1 = 1 Then cle3 = "5C29"
        If disk3 * 1 = 2 Then cle3 = "5V40"
        If disk3 * 1 = 3 Then cle3 = "5B41"
        If disk3 * 1 = 4 Then cle3 = "7N62"
        If disk3 * 1 = 5 Then cle3 = "7M63"
        If disk3 * 1 = 6 Then cle3 = "7G84"
        If disk3 * 1 = 7 Then cle3 = "9F85"
        If disk3 * 1 = 8 Then cle3 = "9D06"
        If disk3 * 1 = 9 Then cle3 = "9S07"

        If disk4 * 1 = 0 Then cle4 = "1A28"
        If disk4 * 1 = 1 Then cle4 = "1E29"
        If disk4 * 1 = 2 Then cle4 = "1R40"
        If disk4 * 1 = 3 Then cle4 = "3T41"
        If disk4 * 1 = 4 Then cle4 = "3G62"
        If disk4 * 1 = 5 Then cle4 = "3F63"
        If disk4 * 1 = 6 Then cle4 = "5D84"
        If disk4 * 1 = 7 Then cle4 = "5E85"
        If disk4 * 1 = 8 Then cle4 = "5R06"
        If disk4 * 1 = 9 Then cle4 = "7V07"

        If disk5 * 1 = 0 Then cle5 = "7C28"
        If disk5 * 1 = 1 Then cle5 = "7Z29"
        If disk5 * 1 = 2 Then cle5 = "9A40"
        If disk5 * 1 = 3 Then cle5 = "9S41"
        If disk5 * 1 = 4 Then cle5 = "9D62"
        If disk5 * 1 = 5 Then cle5 = "1Z63"
        If disk5 * 1 = 6 Then cle5 = "1N84"
        If disk5 * 1 = 7 Then cle5 = "1B85"
        If disk5 * 1 = 8 Then cle5 = "3R06"
        If disk5 * 1 = 9 Then cle5 = "3F07"
    End Sub

    ''' <summary>
    ''' Same structure as seria0 with its own entries; it is reached only when the selector is 2.
    ''' </summary>
    Public Sub seria2()
        If disk1 * 1 = 0 Then cle1 = "11A8"
        If disk1 * 1 = 1 Then cle1 = "12K9"
        If disk1 * 1 = 2 Then cle1 = "13S0"
        If disk1 * 1 = 3 Then cle1 = "34H1"
        If disk1 * 1 = 4 Then cle1 = "35D2"
        If disk1 * 1 = 5 Then cle1 = "36G3"
        If disk1 * 1 = 6 Then cle1 = "57F4"
        If disk1 * 1 = 7 Then cle1 = "58Z5"
        If disk1 * 1 = 8 Then cle1 = "59M6"
        If disk1 * 1 = 9 Then cle1 = "70C7"

        If disk2 * 1 = 0 Then cle2 = "70N8"
        If disk2 * 1 = 1 Then cle2 = "79V9"
        If disk2 * 1 = 2 Then cle2 = "98B0"
        If disk2 * 1 = 3 Then cle2 = "97E1"
        If disk2 * 1 = 4 Then cle2 = "96U2"
        If disk2 * 1 = 5 Then cle2 = "15G3"
        If disk2 * 1 = 6 Then cle2 = "14F4"
        If disk2 * 1 = 7 Then cle2 = "13D5"
        If disk2 * 1 = 8 Then cle2 = "32E6"
        If disk2 * 1 = 9 Then cle2 = "31R7"

        If disk3 * 1 = 0 Then cle3 = "31C8"
        If disk3 * 1 = 1 Then cle3 = "52V9"
        If disk3 * 1 = 2 Then cle3 = "53B0"
        If disk3 * 1 = 3 Then cle3 = "54N1"
        If disk3 * 1 = 4 Then cle3 = "75M2"
        If disk3 * 1 = 5 Then cle3 = "76D3"
        If disk3 * 1 = 6 Then cle3 = "77F4"
        If disk3 * 1 = 7 Then cle3 = "98G5"
        If disk3 * 1 = 8 Then cle3 = "99A6"
        If disk3 * 1 = 9 Then cle3 = "90S7"

        If disk4 * 1 = 0 Then cle4 = "10E8"
        If disk4 * 1 = 1 Then cle4 = "19R9"
        If disk4 * 1 = 2 Then cle4 = "18D0"
        If disk4 * 1 = 3 Then cle4 = "37S1"
        If disk4 * 1 = 4 Then cle4 = "36A2"
        If disk4 * 1 = 5 Then cle4 = "35T3"
        If disk4 * 1 = 6 Then cle4 = "54G4"
        If disk4 * 1 = 7 Then cle4 = "53B5"
        If disk4 * 1 = 8 Then cle4 = "52V6"
        If disk4 * 1 = 9 Then cle4 = "71F7"

        If disk5 * 1 = 0 Then cle5 = "71D8"
        If disk5 * 1 = 1 Then cle5 = "72S9"
        If disk5 * 1 = 2 Then cle5 = "93A0"
        If disk5 * 1 = 3 Then cle5 = "94R1"
        If disk5 * 1 = 4 Then cle5 = "95T2"
        If disk5 * 1 = 5 Then cle5 = "16Y3"
        If disk5 * 1 = 6 Then cle5 = "17G4"
        If disk5 * 1 = 7 Then cle5 = "18H5"
        If disk5 * 1 = 8 Then cle5 = "39N6"
        If disk5 * 1 = 9 Then cle5 = "30M7"
    End Sub

    ''' <summary>
    ''' Same structure as seria0 with its own entries; seriolustur reaches it for selector 3 and for
    ''' selector 9.
    ''' </summary>
    Public Sub seria3()

        If disk1 * 1 = 0 Then cle1 = "218M"
        If disk1 * 1 = 1 Then cle1 = "229A"
        If disk1 * 1 = 2 Then cle1 = "230E"
        If disk1 * 1 = 3 Then cle1 = "241N"
        If disk1 * 1 = 4 Then cle1 = "252S"
        If disk1 * 1 = 5 Then cle1 = "263R"
        If disk1 * 1 = 6 Then cle1 = "274B"
        If disk1 * 1 = 7 Then cle1 = "385D"
        If disk1 * 1 = 8 Then cle1 = "396T"
        If disk1 * 1 = 9 Then cle1 = "307F"

        If disk2 * 1 = 0 Then cle2 = "308D"
        If disk2 * 1 = 1 Then cle2 = "399S"
        If disk2 * 1 = 2 Then cle2 = "380A"
        If disk2 * 1 = 3 Then cle2 = "371G"
        If disk2 * 1 = 4 Then cle2 = "462B"
        If disk2 * 1 = 5 Then cle2 = "453V"
        If disk2 * 1 = 6 Then cle2 = "444C"
        If disk2 * 1 = 7 Then cle2 = "435Z"
        If disk2 * 1 = 8 Then cle2 = "426S"
        If disk2 * 1 = 9 Then cle2 = "417A"


        If disk3 * 1 = 0 Then cle3 = "418D"
        If disk3 * 1 = 1 Then cle3 = "529E"
        If disk3 * 1 = 2 Then cle3 = "530R"
        If disk3 * 1 = 3 Then cle3 = "541Z"
        If disk3 * 1 = 4 Then cle3 = "552T"
        If disk3 * 1 = 5 Then cle3 = "563Y"
        If disk3 * 1 = 6 Then cle3 = "574H"
        If disk3 * 1 = 7 Then cle3 = "585N"
        If disk3 * 1 = 8 Then cle3 = "696M"
        If disk3 * 1 = 9 Then cle3 = "607Z"

        If disk4 * 1 = 0 Then cle4 = "608A"
        If disk4 * 1 = 1 Then cle4 = "699E"
        If disk4 * 1 = 2 Then cle4 = "680R"
        If disk4 * 1 = 3 Then cle4 = "671F"
        If disk4 * 1 = 4 Then cle4 = "662D"
        If disk4 * 1 = 5 Then cle4 = "753V"
        If disk4 * 1 = 6 Then cle4 = "744G"
        If disk4 * 1 = 7 Then cle4 = "735A"
        If disk4 * 1 = 8 Then cle4 = "726Z"
        If disk4 * 1 = 9 Then cle4 = "717U"

        If disk5 * 1 = 0 Then cle5 = "718Y"
        If disk5 * 1 = 1 Then cle5 = "729B"
        If disk5 * 1 = 2 Then cle5 = "830N"
        If disk5 * 1 = 3 Then cle5 = "841F"
        If disk5 * 1 = 4 Then cle5 = "852D"
        If disk5 * 1 = 5 Then cle5 = "863S"
        If disk5 * 1 = 6 Then cle5 = "874A"
        If disk5 * 1 = 7 Then cle5 = "885Z"
        If disk5 * 1 = 8 Then cle5 = "896Z"
        If disk5 * 1 = 9 Then cle5 = "907E"
    End Sub

    ''' <summary>
    ''' Same structure as seria0 with its own entries; seriolustur reaches it for selector 4 and for
    ''' selector 8.
    ''' </summary>
    Public Sub seria4()
        If disk1 * 1 = 0 Then cle1 = "A408"
        If disk1 * 1 = 1 Then cle1 = "S509"
        If disk1 * 1 = 2 Then cle1 = "D600"
        If disk1 * 1 = 3 Then cle1 = "F781"
        If disk1 * 1 = 4 Then cle1 = "G882"
        If disk1 * 1 = 5 Then cle1 = "H983"
        If disk1 * 1 = 6 Then cle1 = "K064"
        If disk1 * 1 = 7 Then cle1 = "L165"
        If disk1 * 1 = 8 Then cle1 = "E266"
        If disk1 * 1 = 9 Then cle1 = "R347"

        If disk2 * 1 = 0 Then cle2 = "T448"
        If disk2 * 1 = 1 Then cle2 = "Y549"
        If disk2 * 1 = 2 Then cle2 = "U620"
        If disk2 * 1 = 3 Then cle2 = "Z721"
        If disk2 * 1 = 4 Then cle2 = "C822"
        If disk2 * 1 = 5 Then cle2 = "V903"
        If disk2 * 1 = 6 Then cle2 = "B004"
        If disk2 * 1 = 7 Then cle2 = "N105"
        If disk2 * 1 = 8 Then cle2 = "M286"
        If disk2 * 1 = 9 Then cle2 = "A387"

        If disk3 * 1 = 0 Then cle3 = "S488"
        If disk3 * 1 = 1 Then cle3 = "D569"
        If disk3 * 1 = 2 Then cle3 = "F660"
        If disk3 * 1 = 3 Then cle3 = "G761"
        If disk3 * 1 = 4 Then cle3 = "H842"
        If disk3 * 1 = 5 Then cle3 = "K943"
        If disk3 * 1 = 6 Then cle3 = "L044"
        If disk3 * 1 = 7 Then cle3 = "A125"
        If disk3 * 1 = 8 Then cle3 = "S226"
        If disk3 * 1 = 9 Then cle3 = "D327"

        If disk4 * 1 = 0 Then cle4 = "F408"
        If disk4 * 1 = 1 Then cle4 = "G509"
        If disk4 * 1 = 2 Then cle4 = "H600"
        If disk4 * 1 = 3 Then cle4 = "K781"
        If disk4 * 1 = 4 Then cle4 = "L882"
        If disk4 * 1 = 5 Then cle4 = "M983"
        If disk4 * 1 = 6 Then cle4 = "N064"
        If disk4 * 1 = 7 Then cle4 = "B165"
        If disk4 * 1 = 8 Then cle4 = "Z266"
        If disk4 * 1 = 9 Then cle4 = "C347"

        If disk5 * 1 = 0 Then cle5 = "E448"
        If disk5 * 1 = 1 Then cle5 = "R549"
        If disk5 * 1 = 2 Then cle5 = "T620"
        If disk5 * 1 = 3 Then cle5 = "Z721"
        If disk5 * 1 = 4 Then cle5 = "C822"
        If disk5 * 1 = 5 Then cle5 = "D903"
        If disk5 * 1 = 6 Then cle5 = "S004"
        If disk5 * 1 = 7 Then cle5 = "E105"
        If disk5 * 1 = 8 Then cle5 = "R286"
        If disk5 * 1 = 9 Then cle5 = "F387"
    End Sub

    ''' <summary>
    ''' Same structure as seria0 with its own entries; seriolustur reaches it for selector 5 and for
    ''' selector 7.
    ''' </summary>
    Public Sub seria5()
        If disk1 * 1 = 0 Then cle1 = "4F00"
        If disk1 * 1 = 1 Then cle1 = "5D01"
        If disk1 * 1 = 2 Then cle1 = "6S02"
        If disk1 * 1 = 3 Then cle1 = "7A83"
        If disk1 * 1 = 4 Then cle1 = "8C84"
        If disk1 * 1 = 5 Then cle1 = "9Z85"
        If disk1 * 1 = 6 Then cle1 = "0V66"
        If disk1 * 1 = 7 Then cle1 = "1B67"
        If disk1 * 1 = 8 Then cle1 = "2N68"
        If disk1 * 1 = 9 Then cle1 = "3M49"

        If disk2 * 1 = 0 Then cle2 = "4U40"
        If disk2 * 1 = 1 Then cle2 = "5Y41"
        If disk2 * 1 = 2 Then cle2 = "6T22"
        If disk2 * 1 = 3 Then cle2 = "7G23"
        If disk2 * 1 = 4 Then cle2 = "8F24"
        If disk2 * 1 = 5 Then cle2 = "9D05"
        If disk2 * 1 = 6 Then cle2 = "0S06"
        If disk2 * 1 = 7 Then cle2 = "1A07"
        If disk2 * 1 = 8 Then cle2 = "2C88"
        If disk2 * 1 = 9 Then cle2 = "3V89"

        If disk3 * 1 = 0 Then cle3 = "4B80"
        If disk3 * 1 = 1 Then cle3 = "5N61"
        If disk3 * 1 = 2 Then cle3 = "6M62"
        If disk3 * 1 = 3 Then cle3 = "7A63"
        If disk3 * 1 = 4 Then cle3 = "8S44"
        If disk3 * 1 = 5 Then cle3 = "9D45"
        If disk3 * 1 = 6 Then cle3 = "0F46"
        If disk3 * 1 = 7 Then cle3 = "1G27"
        If disk3 * 1 = 8 Then cle3 = "2H28"
        If disk3 * 1 = 9 Then cle3 = "3K29"

        If disk4 * 1 = 0 Then cle4 = "4L00"
        If disk4 * 1 = 1 Then cle4 = "5E01"
        If disk4 * 1 = 2 Then cle4 = "6R02"
        If disk4 * 1 = 3 Then cle4 = "7T83"
        If disk4 * 1 = 4 Then cle4 = "8B84"
        If disk4 * 1 = 5 Then cle4 = "9V85"
        If disk4 * 1 = 6 Then cle4 = "0C66"
        If disk4 * 1 = 7 Then cle4 = "1Z67"
        If disk4 * 1 = 8 Then cle4 = "2N68"
        If disk4 * 1 = 9 Then cle4 = "3M49"

        If disk5 * 1 = 0 Then cle5 = "4Z40"
        If disk5 * 1 = 1 Then cle5 = "5S41"
        If disk5 * 1 = 2 Then cle5 = "6E22"
        If disk5 * 1 = 3 Then cle5 = "7R23"
        If disk5 * 1 = 4 Then cle5 = "8T24"
        If disk5 * 1 = 5 Then cle5 = "9G05"
        If disk5 * 1 = 6 Then cle5 = "0F06"
        If disk5 * 1 = 7 Then cle5 = "1D07"
        If disk5 * 1 = 8 Then cle5 = "2S88"
        If disk5 * 1 = 9 Then cle5 = "3A89"
    End Sub


    ''' <summary>
    ''' Same structure as seria0 with its own entries; it is reached only when the selector is 6.
    ''' </summary>
    Public Sub seria6()
        If disk1 * 1 = 0 Then cle1 = "47R0"
        If disk1 * 1 = 1 Then cle1 = "57T1"
        If disk1 * 1 = 2 Then cle1 = "66Y2"
        If disk1 * 1 = 3 Then cle1 = "76U3"
        If disk1 * 1 = 4 Then cle1 = "85L4"
        If disk1 * 1 = 5 Then cle1 = "95K5"
        If disk1 * 1 = 6 Then cle1 = "04H6"
        If disk1 * 1 = 7 Then cle1 = "14G7"
        If disk1 * 1 = 8 Then cle1 = "23F8"
        If disk1 * 1 = 9 Then cle1 = "33D9"

        If disk2 * 1 = 0 Then cle2 = "47S0"
        If disk2 * 1 = 1 Then cle2 = "57A1"
        If disk2 * 1 = 2 Then cle2 = "66Z2"
        If disk2 * 1 = 3 Then cle2 = "76C3"
        If disk2 * 1 = 4 Then cle2 = "85V4"
        If disk2 * 1 = 5 Then cle2 = "95B5"
        If disk2 * 1 = 6 Then cle2 = "04N6"
        If disk2 * 1 = 7 Then cle2 = "14M7"
        If disk2 * 1 = 8 Then cle2 = "23U8"
        If disk2 * 1 = 9 Then cle2 = "33Y9"

        If disk3 * 1 = 0 Then cle3 = "47T0"
        If disk3 * 1 = 1 Then cle3 = "57R1"
        If disk3 * 1 = 2 Then cle3 = "66E2"
        If disk3 * 1 = 3 Then cle3 = "76A3"
        If disk3 * 1 = 4 Then cle3 = "85S4"
        If disk3 * 1 = 5 Then cle3 = "95D5"
        If disk3 * 1 = 6 Then cle3 = "04F6"
        If disk3 * 1 = 7 Then cle3 = "14G7"
        If disk3 * 1 = 8 Then cle3 = "23H8"
        If disk3 * 1 = 9 Then cle3 = "33K9"

        If disk4 * 1 = 0 Then cle4 = "47L0"
        If disk4 * 1 = 1 Then cle4 = "57N1"
        If disk4 * 1 = 2 Then cle4 = "66B2"
        If disk4 * 1 = 3 Then cle4 = "76M3"
        If disk4 * 1 = 4 Then cle4 = "85V4"
        If disk4 * 1 = 5 Then cle4 = "95C5"
        If disk4 * 1 = 6 Then cle4 = "04Z6"
        If disk4 * 1 = 7 Then cle4 = "14S7"
        If disk4 * 1 = 8 Then cle4 = "23Z8"
        If disk4 * 1 = 9 Then cle4 = "33E9"

        If disk5 * 1 = 0 Then cle5 = "47R0"
        If disk5 * 1 = 1 Then cle5 = "57F1"
        If disk5 * 1 = 2 Then cle5 = "66G2"
        If disk5 * 1 = 3 Then cle5 = "76T3"
        If disk5 * 1 = 4 Then cle5 = "85Y4"
        If disk5 * 1 = 5 Then cle5 = "95H5"
        If disk5 * 1 = 6 Then cle5 = "04B6"
        If disk5 * 1 = 7 Then cle5 = "14N7"
        If disk5 * 1 = 8 Then cle5 = "23M8"
        If disk5 * 1 = 9 Then cle5 = "33H9"
    End Sub

    ''' <summary>
    ''' Moves focus to the second key box once more than five characters are typed, that is at six,
    ''' which matches the minimum length btndogrula requires.
    ''' </summary>
    Private Sub txtak1_TextChanged(sender As Object, e As EventArgs) Handles txtak1.TextChanged
        If Len(txtak1.Text) > 5 Then txtak2.Focus()
    End Sub

    ''' <summary>
    ''' Moves focus to the verify button once the second box reaches six characters, so the user can
    ''' press Enter or click immediately.
    ''' </summary>
    Private Sub txtak2_TextChanged(sender As Object, e As EventArgs) Handles txtak2.TextChanged
        If Len(txtak2.Text) > 5 Then btndogrula.Focus()
    End Sub

    ''' <summary>
    ''' Cuts the two key boxes into three-character slices and decodes them with the cozum set for
    ''' the current selector. caz4 and caz3 are the first and last three characters of txtak1; caz2
    ''' and caz1 are the first and last three of txtak2. For example, txtak1 "ABCDEF" gives caz4
    ''' "ABC" and caz3 "DEF". With more than six characters, the middle characters are ignored.
    ''' </summary>
    Public Sub cocumle()
        Try
            caz1 = Microsoft.VisualBasic.Right(txtak2.Text, 3)
            caz2 = Microsoft.VisualBasic.Left(txtak2.Text, 3)
            caz3 = Microsoft.VisualBasic.Right(txtak1.Text, 3)
            caz4 = Microsoft.VisualBasic.Left(txtak1.Text, 3)
        Catch ex As Exception
            MsgBox("Hata !", MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
        ' The grouping differs from seriolustur's: 0–1 use cozum0, 2–3 use cozum1, 4–6 use cozum2
        ' and 7–9 use cozum3. There is no Else branch, so a selector outside 0–9 leaves all four
        ' digits at the "0" preset from btndogrula.
        If lblzaman.Text * 1 = 0 Then
            cozum0()
        ElseIf lblzaman.Text * 1 = 1 Then
            cozum0()
        ElseIf lblzaman.Text * 1 = 2 Then
            cozum1()
        ElseIf lblzaman.Text * 1 = 3 Then
            cozum1()
        ElseIf lblzaman.Text * 1 = 4 Then
            cozum2()
        ElseIf lblzaman.Text * 1 = 5 Then
            cozum2()
        ElseIf lblzaman.Text * 1 = 6 Then
            cozum2()
        ElseIf lblzaman.Text * 1 = 7 Then
            cozum3()
        ElseIf lblzaman.Text * 1 = 8 Then
            cozum3()
        ElseIf lblzaman.Text * 1 = 9 Then
            cozum3()
        End If
    End Sub

    ''' <summary>
    ''' Each three-character slice is looked up in its own ten-entry list: caz1 gives dasg1, caz2
    ''' gives dasg2, caz3 gives dasg3 and caz4 gives dasg4. A slice that matches no entry leaves its
    ''' digit unchanged. In this set, caz1 and caz3 share one list, and caz2 and caz4 share another.
    ''' </summary>
    Public Sub cozum0()
        If caz1 = "350" Then dasg1 = "0"
        If caz1 = "452" Then dasg1 = "1"
        If caz1 = "564" Then dasg1 = "2"
        If caz1 = "666" Then dasg1 = "3"
        If caz1 = "778" Then dasg1 = "4"
        If caz1 = "870" Then dasg1 = "5"
        If caz1 = "982" Then dasg1 = "6"
        If caz1 = "084" Then dasg1 = "7"
        If caz1 = "196" Then dasg1 = "8"
        If caz1 = "298" Then dasg1 = "9"
        If caz2 = "300" Then dasg2 = "0"
        If caz2 = "402" Then dasg2 = "1"
        If caz2 = "514" Then dasg2 = "2"
        If caz2 = "616" Then dasg2 = "3"
        If caz2 = "728" Then dasg2 = "4"
        If caz2 = "820" Then dasg2 = "5"
        If caz2 = "932" Then dasg2 = "6"
        If caz2 = "034" Then dasg2 = "7"
        If caz2 = "146" Then dasg2 = "8"
        If caz2 = "248" Then dasg2 = "9"
        If caz3 = "350" Then dasg3 = "0"
        If caz3 = "452" Then dasg3 = "1"
        If caz3 = "564" Then dasg3 = "2"
        If caz3 = "666" Then dasg3 = "3"
        If caz3 = "778" Then dasg3 = "4"
        If caz3 = "870" Then dasg3 = "5"
        If caz3 = "982" Then dasg3 = "6"
        If caz3 = "084" Then dasg3 = "7"
        If caz3 = "196" Then dasg3 = "8"
        If caz3 = "298" Then dasg3 = "9"
        If caz4 = "300" Then dasg4 = "0"
        If caz4 = "402" Then dasg4 = "1"
        If caz4 = "514" Then dasg4 = "2"
        If caz4 = "616" Then dasg4 = "3"
        If caz4 = "728" Then dasg4 = "4"
        If caz4 = "820" Then dasg4 = "5"
        If caz4 = "932" Then dasg4 = "6"
        If caz4 = "034" Then dasg4 = "7"
        If caz4 = "146" Then dasg4 = "8"
        If caz4 = "248" Then dasg4 = "9"
    End Sub

    ''' <summary>
    ''' Same lookup shape as cozum0 with different lists, used for selectors 2 and 3. Here too caz1
    ''' and caz3 share one list, and caz2 and caz4 share another.
    ''' </summary>
    Public Sub cozum1()
        If caz1 = "122" Then dasg1 = "0"
        If caz1 = "134" Then dasg1 = "1"
        If caz1 = "142" Then dasg1 = "2"
        If caz1 = "354" Then dasg1 = "3"
        If caz1 = "362" Then dasg1 = "4"
        If caz1 = "374" Then dasg1 = "5"
        If caz1 = "382" Then dasg1 = "6"
        If caz1 = "594" Then dasg1 = "7"
        If caz1 = "502" Then dasg1 = "8"
        If caz1 = "514" Then dasg1 = "9"
        If caz2 = "522" Then dasg2 = "0"
        If caz2 = "734" Then dasg2 = "1"
        If caz2 = "742" Then dasg2 = "2"
        If caz2 = "754" Then dasg2 = "3"
        If caz2 = "762" Then dasg2 = "4"
        If caz2 = "974" Then dasg2 = "5"
        If caz2 = "982" Then dasg2 = "6"
        If caz2 = "994" Then dasg2 = "7"
        If caz2 = "902" Then dasg2 = "8"
        If caz2 = "114" Then dasg2 = "9"
        If caz3 = "122" Then dasg3 = "0"
        If caz3 = "134" Then dasg3 = "1"
        If caz3 = "142" Then dasg3 = "2"
        If caz3 = "354" Then dasg3 = "3"
        If caz3 = "362" Then dasg3 = "4"
        If caz3 = "374" Then dasg3 = "5"
        If caz3 = "382" Then dasg3 = "6"
        If caz3 = "594" Then dasg3 = "7"
        If caz3 = "502" Then dasg3 = "8"
        If caz3 = "514" Then dasg3 = "9"
        If caz4 = "522" Then dasg4 = "0"
        If caz4 = "734" Then dasg4 = "1"
        If caz4 = "742" Then dasg4 = "2"
        If caz4 = "754" Then dasg4 = "3"
        If caz4 = "762" Then dasg4 = "4"
        If caz4 = "974" Then dasg4 = "5"
        If caz4 = "982" Then dasg4 = "6"
        If caz4 = "994" Then dasg4 = "7"
        If caz4 = "902" Then dasg4 = "8"
        If caz4 = "114" Then dasg4 = "9"
    End Sub

    ''' <summary>
    ''' Same lookup shape with its own lists, used for selectors 4, 5 and 6. Unmatched slices again
    ''' keep their preset digit.
    ''' </summary>
    Public Sub cozum2()
        If caz1 = "159" Then dasg1 = "0"
        If caz1 = "258" Then dasg1 = "1"
        If caz1 = "177" Then dasg1 = "2"
        If caz1 = "276" Then dasg1 = "3"
        If caz1 = "195" Then dasg1 = "4"
        If caz1 = "294" Then dasg1 = "5"
        If caz1 = "153" Then dasg1 = "6"
        If caz1 = "252" Then dasg1 = "7"
        If caz1 = "171" Then dasg1 = "8"
        If caz1 = "270" Then dasg1 = "9"

        If caz2 = "199" Then dasg2 = "0"
        If caz2 = "298" Then dasg2 = "1"
        If caz2 = "157" Then dasg2 = "2"
        If caz2 = "256" Then dasg2 = "3"
        If caz2 = "175" Then dasg2 = "4"
        If caz2 = "274" Then dasg2 = "5"
        If caz2 = "193" Then dasg2 = "6"
        If caz2 = "292" Then dasg2 = "7"
        If caz2 = "151" Then dasg2 = "8"
        If caz2 = "250" Then dasg2 = "9"

        If caz3 = "179" Then dasg3 = "0"
        If caz3 = "278" Then dasg3 = "1"
        If caz3 = "197" Then dasg3 = "2"
        If caz3 = "296" Then dasg3 = "3"
        If caz3 = "155" Then dasg3 = "4"
        If caz3 = "254" Then dasg3 = "5"
        If caz3 = "173" Then dasg3 = "6"
        If caz3 = "272" Then dasg3 = "7"
        If caz3 = "191" Then dasg3 = "8"
        If caz3 = "290" Then dasg3 = "9"

        If caz4 = "159" Then dasg4 = "0"
        If caz4 = "258" Then dasg4 = "1"
        If caz4 = "177" Then dasg4 = "2"
        If caz4 = "276" Then dasg4 = "3"
        If caz4 = "195" Then dasg4 = "4"
        If caz4 = "294" Then dasg4 = "5"
        If caz4 = "153" Then dasg4 = "6"
        If caz4 = "250" Then dasg4 = "7"
        If caz4 = "171" Then dasg4 = "8"
        If caz4 = "270" Then dasg4 = "9"
    End Sub

    ''' <summary>
    ''' Same lookup shape with its own lists, used for selectors 7, 8 and 9. Unmatched slices keep
    ''' the preset digit.
    ''' </summary>
    Public Sub cozum3()
        If caz1 = "450" Then dasg1 = "0"
        If caz1 = "560" Then dasg1 = "1"
        If caz1 = "670" Then dasg1 = "2"
        If caz1 = "780" Then dasg1 = "3"
        If caz1 = "890" Then dasg1 = "4"
        If caz1 = "900" Then dasg1 = "5"
        If caz1 = "050" Then dasg1 = "6"
        If caz1 = "160" Then dasg1 = "7"
        If caz1 = "270" Then dasg1 = "8"
        If caz1 = "380" Then dasg1 = "9"

        If caz2 = "490" Then dasg2 = "0"
        If caz2 = "500" Then dasg2 = "1"
        If caz2 = "650" Then dasg2 = "2"
        If caz2 = "760" Then dasg2 = "3"
        If caz2 = "870" Then dasg2 = "4"
        If caz2 = "980" Then dasg2 = "5"
        If caz2 = "090" Then dasg2 = "6"
        If caz2 = "100" Then dasg2 = "7"
        If caz2 = "250" Then dasg2 = "8"
        If caz2 = "360" Then dasg2 = "9"

        If caz3 = "470" Then dasg3 = "0"
        If caz3 = "580" Then dasg3 = "1"
        If caz3 = "690" Then dasg3 = "2"
        If caz3 = "700" Then dasg3 = "3"
        If caz3 = "850" Then dasg3 = "4"
        If caz3 = "960" Then dasg3 = "5"
        If caz3 = "070" Then dasg3 = "6"
        If caz3 = "180" Then dasg3 = "7"
        If caz3 = "290" Then dasg3 = "8"
        If caz3 = "300" Then dasg3 = "9"

        If caz4 = "450" Then dasg4 = "0"
        If caz4 = "560" Then dasg4 = "1"
        If caz4 = "670" Then dasg4 = "2"
        If caz4 = "780" Then dasg4 = "3"
        If caz4 = "890" Then dasg4 = "4"
        If caz4 = "900" Then dasg4 = "5"
        If caz4 = "050" Then dasg4 = "6"
        If caz4 = "160" Then dasg4 = "7"
        If caz4 = "270" Then dasg4 = "8"
        If caz4 = "380" Then dasg4 = "9"
    End Sub

    ''' <summary>
    ''' Validates the typed key. It trims both boxes, rejects either one if it is shorter than six
    ''' characters, decodes four digits through cocumle and compares them with the start of the disk
    ''' number. Rejected short input does not count toward the attempt limit; only a decoded
    ''' mismatch does.
    ''' </summary>
    Private Sub btndogrula_Click(sender As Object, e As EventArgs) Handles btndogrula.Click
        txtak1.Text = Trim(txtak1.Text)
        txtak2.Text = Trim(txtak2.Text)
        If Len(txtak1.Text) < 6 Then
            MsgBox("Geçersiz Anahtar !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Len(txtak2.Text) < 6 Then
            MsgBox("Geçersiz Anahtar !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The cozum procedures assign a digit only when a slice matches. Without this reset,
        ' digits left over from an earlier attempt would carry into the next comparison.
        dasg1 = "0"
        dasg2 = "0"
        dasg3 = "0"
        dasg4 = "0"
        cocumle()
        okunandasg = dasg1 & dasg2 & dasg3 & dasg4

        ' The decoded digits must equal the disk number's first four characters in order. For
        ' example, disk number "482193" needs dasg1 "4", dasg2 "8", dasg3 "2" and dasg4 "1", that
        ' is okunandasg "4821"; the last two disk characters play no part in the check.
        If okunandasg = Microsoft.VisualBasic.Left(lbldiskno.Text, 4) Then
            akttamamyaz()
        Else
            MsgBox("Geçersiz Anahtar !", MsgBoxStyle.Exclamation)
            ' On the third mismatch the counter reaches 3, the second message appears and the form
            ' closes. The user must reopen the form to get three fresh tries.
            anadene = anadene * 1 + 1
            If anadene * 1 > 2 Then
                MsgBox("Çok Fazla Deneme !", MsgBoxStyle.Exclamation)
                Me.Close()
            End If
            Exit Sub
        End If
    End Sub

    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Stores the activation by writing AES_Encrypt of the disk number, with a different second
    ''' argument each time, into the HyperStream value under two keys in HKEY_CURRENT_USER.
    ''' Registry.SetValue creates a missing key. If either write throws, the error message appears,
    ''' and a write that already succeeded is not rolled back.
    ''' </summary>
    Public Sub akttamamyaz()
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\65.1", "HyperStream", AES_Encrypt(lbldiskno.Text, "aQ"))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\56.1", "HyperStream", AES_Encrypt(lbldiskno.Text, "aT"))
            MsgBox("Aktivasyon Başarılı !", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("Aktivasyon kodu kaydedilemedi !" & vbNewLine & "Varsa, Virüs Koruma Programınızı Geçici Olarak Devre Dışı Bırakınız.", MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' Requires a company to be selected before showing a request code. The selector was fixed in
    ''' belirle, so repeated clicks produce the same code for the same disk number.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If cmbfirma.Text = "" Then
            MsgBox("Firma Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        seriolustur()
    End Sub

    ''' <summary>
    ''' Clicking the displayed code copies it to the clipboard so the user can paste it elsewhere.
    ''' </summary>
    Private Sub lblak_Click(sender As Object, e As EventArgs) Handles lblak.Click
        Clipboard.SetText(lblak.Text)
    End Sub


    ''' <summary>
    ''' ConAti is replaced with a new connection on every cmmpaylas click, and torralorAKTYAZ runs
    ''' its insert on whichever connection is current.
    ''' </summary>
    Dim ConAti As New SqlClient.SqlConnection
    Dim cmdR1 As New SqlClient.SqlCommand
    ''' <summary>
    ''' Chooses one of two license servers from application settings, based on rdsun1. It opens the
    ''' connection and then records the selected company, the machine name and the current request
    ''' code. An open or insert error caught here shows the connection-failure message.
    ''' </summary>
    Private Sub cmmpaylas_Click(sender As Object, e As EventArgs) Handles cmmpaylas.Click
        Dim cn_ As String = ""
        If rdsun1.Checked = True Then
            cn_ = "Data Source=" & My.Settings.LisansSunucu1 & ";Database=demo_ms;user=demo_user;password=<PASSWORD>;"
        Else
            cn_ = "Data Source=" & My.Settings.LisansSunucu2 & ";Database=demo_db2;user=demo_user2;password=<PASSWORD>;"
        End If
        Try
            ConAti = New SqlClient.SqlConnection(cn_)
            ConAti.Open()
            Application.DoEvents()
            torralorAKTYAZ(cmbfirma.Text, My.Computer.Name, "0", lblak.Text)
        Catch ex As Exception
            MsgBox("NorvaleNetwork Bağlantısı Başarısız !", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts one row for a shared activation request. The company name is cut to 100 characters
    ''' and the machine name to 50 before binding. The three text values go in as parameters, with
    ''' If(x, "") turning Nothing into an empty string; yetgsm_ is not used in the statement.
    ''' </summary>
    Public Sub torralorAKTYAZ(frmad_ As String, subead_ As String, yetgsm_ As String, xseri_ As String)
        If Len(frmad_) > 100 Then frmad_ = frmad_.Substring(0, 100)
        If Len(subead_) > 50 Then subead_ = subead_.Substring(0, 50)
        Try
            ' The month and year are placed into the SQL text as literal strings, not parameters.
            ' Because they come from Date.Today, not user input, the row records the month and
            ' year the share was made, and ururun is always 'P6'.
            strSql2 = "INSERT INTO [tbl_ppakt] ([firmad],[compad],[hosbes_ka],[momount],[yeyear],[ururun]) VALUES  (@firmad,@compad,@hosbes_ka,'" & _
            Date.Today.Month.ToString & "','" & Date.Today.Year.ToString & "','P6')"
            cmdR1 = New SqlClient.SqlCommand(strSql2, ConAti)
            cmdR1.Parameters.AddWithValue("@firmad", If(frmad_, ""))
            cmdR1.Parameters.AddWithValue("@compad", If(subead_, ""))
            cmdR1.Parameters.AddWithValue("@hosbes_ka", If(xseri_, ""))
            cmdR1.ExecuteNonQuery()
            MsgBox("NorvaleKurumsal İle Paylaşıldı..")
        Catch ex As Exception
            Try
                ConAti.Close()
            Catch excon As Exception
            End Try
        End Try
    End Sub
End Class
