' Lists recent sales parsed from today's fixed-width text files and passes a chosen one to another
' form. On load the form reads the folder, a mode flag and a litre divisor from AtiPromo.ini and
' builds today's file names. A caller must then call belirle, which parses those files into lv1
' through okubir, keeping only rows timestamped near the current time, and lvvtara then fills each
' row's last column with a mapped name. Double-clicking a row or pressing btnyeni hands its fields
' to frm_vosislem when the origin is "VOS", then closes the form.
Imports System.Data.SqlServerCe
Imports System
Imports System.IO
Imports System.Text

Public Class frm_vosonline
    Dim sodya1 As String
    Dim sodya2 As String
    Dim sodya3 As String
    Dim sodya4 As String
    Dim ctarih As String
    Dim csaat As String
    Dim cchkod As String
    Dim cpompaci As String
    Dim curun As String
    Dim clitre As String
    Dim ctutar As String
    Dim cbfiyat As String
    Dim ckasaf As String
    Dim gunn As String
    Dim ayy As String
    Dim yill As String
    Dim tstvarmi As String
    Dim strLine As String
    Dim lltcarpan As String
    ''' <summary>
    ''' Index of the row okubir most recently added, so its sub-items attach to that row; belirle
    ''' resets it to 0.
    ''' </summary>
    Dim inotocount As Integer
    Dim objStreamReader As StreamReader
    Dim daefis As DateTime
    Dim daenow As DateTime
    Dim daesinir As DateTime
    Private Sub frm_vosonline_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Width = 722
        Me.Height = 470
        ' Order matters: the folder and divisor must be read before any file is parsed, and the
        ' names must be built before belirle runs.
        otoayaroku()
        dosyabelirle()
    End Sub
    Public Sub belirle(ByVal nerden_ As String)
        lblnerden.Text = nerden_
        inotocount = 0
        ' With the flag "01" only the .T1 file is read, without an existence check; if it is
        ' missing, okubir's outer handler swallows the open failure. Otherwise each existing
        ' .T1–.T4 file is appended in turn.
        If tstvarmi = "01" Then
            okubir(lblyol.Text & "\" & sodya1, True)
        Else
            If System.IO.File.Exists(lblyol.Text & "\" & sodya1) = True Then okubir(lblyol.Text & "\" & sodya1, False)
            If System.IO.File.Exists(lblyol.Text & "\" & sodya2) = True Then okubir(lblyol.Text & "\" & sodya2, False)
            If System.IO.File.Exists(lblyol.Text & "\" & sodya3) = True Then okubir(lblyol.Text & "\" & sodya3, False)
            If System.IO.File.Exists(lblyol.Text & "\" & sodya4) = True Then okubir(lblyol.Text & "\" & sodya4, False)
        End If
        If lv1.Items.Count = 0 Then Exit Sub
        lvvtara()
    End Sub
    Public Sub lvvtara()
        ' Column 9 holds a "0" placeholder from okubir. It is replaced by the "autoname" entry
        ' keyed on the product field in column 4, falling back to the product text itself.
        Dim nini As New ini(Application.StartupPath & "\ATI\SET\AtiPromo.ini")
        For i As Integer = 0 To lv1.Items.Count - 1
            lv1.Items(i).SubItems(9).Text = nini.GetString("autoname", lv1.Items(i).SubItems(4).Text, lv1.Items(i).SubItems(4).Text)
        Next
    End Sub
    Public Sub dosyabelirle()
        gunn = Date.Today.Day.ToString
        ayy = Date.Today.Month.ToString
        yill = Date.Today.Year.ToString
        ' Day and month are zero-padded, so day 7 becomes "07".
        If Len(gunn) < 2 Then gunn = "0" & gunn
        If Len(ayy) < 2 Then ayy = "0" & ayy
        ' Without onlas.ati the names use "RS" and a two-digit year; with it they use "Rs" and the
        ' four-digit year.
        If System.IO.File.Exists((Application.StartupPath & "\ATI\onlas.ati")) = False Then
            sodya1 = "RS" & gunn & ayy & yill.Substring(2, 2) & ".T1"
            sodya2 = "RS" & gunn & ayy & yill.Substring(2, 2) & ".T2"
            sodya3 = "RS" & gunn & ayy & yill.Substring(2, 2) & ".T3"
            sodya4 = "RS" & gunn & ayy & yill.Substring(2, 2) & ".T4"
        Else
            sodya1 = "Rs" & gunn & ayy & yill & ".T1"
            sodya2 = "Rs" & gunn & ayy & yill & ".T2"
            sodya3 = "Rs" & gunn & ayy & yill & ".T3"
            sodya4 = "Rs" & gunn & ayy & yill & ".T4"
        End If
    End Sub
    Public Sub otoayaroku()
        Try
            Dim nini As New ini(Application.StartupPath & "\ATI\SET\AtiPromo.ini")
            lblyol.Text = nini.GetString("autocon", "drv", "c:\")
            tstvarmi = nini.GetString("autocon", "tstmtks", "00")
            lltcarpan = nini.GetString("autocon", "ltcarpan", "100")
        Catch ex As Exception
            ' If reading the ini fails, the litre divisor becomes 1 and the folder and flag stay
            ' unset.
            lltcarpan = "1"
        End Try
    End Sub
    Public Sub okubir(ByVal dosya_ As String, ByVal tsttanvarmi_ As Boolean)
        mm = rakamkontrol(lltcarpan, False)
        ' When rakamkontrol reports 0 for the divisor, it falls back to 1, so the litre division
        ' below never uses it unchecked.
        If mm = 0 Then lltcarpan = "1"
        Try
            ' ISO-8859-9 is used to decode the Turkish text in the file.
            objStreamReader = New StreamReader(dosya_, System.Text.Encoding.GetEncoding("iso-8859-9"))
            strLine = objStreamReader.ReadLine()
            Do Until strLine Is Nothing
                If strLine = "" Then GoTo idmm
                ' Fixed column offsets. A line shorter than 228 characters makes Substring throw,
                ' and that line is skipped.
                Try
                ctarih = strLine.Substring(0, 10)
                csaat = strLine.Substring(13, 5)
                cchkod = strLine.Substring(58, 5)
                cpompaci = strLine.Substring(66, 9)
                curun = strLine.Substring(78, 10)
                clitre = strLine.Substring(91, 7)
                ctutar = strLine.Substring(102, 13)
                cbfiyat = strLine.Substring(119, 6)
                ckasaf = strLine.Substring(223, 5)

                curun = Trim(curun)
                cpompaci = Trim(cpompaci)
                ' The raw fields are implicitly converted to numbers. With the default divisor
                ' 100, a litre field "1250" gives 12.5. Amounts are stored in hundredths and unit
                ' prices in thousandths, so "450" becomes 4.5 and "1234" becomes 1.234.
                clitre = Trim(clitre) * 1 / lltcarpan * 1
                ctutar = Trim(ctutar) * 1 / 100
                cbfiyat = Trim(cbfiyat) * 1 / 1000

                clitre = paraformat(clitre, "3", False)
                ctutar = paraformat(ctutar, "2", True)
                cbfiyat = paraformat(cbfiyat, "3", False)
                Catch exs As Exception
                    GoTo idmm
                End Try
                Try
                    daefis = CDate(ctarih & " " & csaat)
                Catch ex As Exception
                    ' If date plus time will not parse, the date alone is used, which means
                    ' midnight. If that also fails, the outer handler stops reading this file.
                    daefis = CDate(ctarih)
                End Try
                daenow = Now.AddMinutes(-15)
                daesinir = Now.AddMinutes(5)

                ' A row is kept only if its last field is non-blank and its timestamp falls from
                ' 15 minutes before now up to, but not including, 5 minutes after now.
                If Len(Trim(ckasaf)) > 0 And daefis >= daenow And daefis < daesinir Then
                    lv1.Items.Add(ckasaf, 0)
                    lv1.Items(inotocount).SubItems.Add(ctarih & " " & csaat)
                    lv1.Items(inotocount).SubItems.Add(cchkod)
                    lv1.Items(inotocount).SubItems.Add(cpompaci)
                    lv1.Items(inotocount).SubItems.Add(curun)
                    lv1.Items(inotocount).SubItems.Add(clitre)
                    lv1.Items(inotocount).SubItems.Add(ctutar)
                    lv1.Items(inotocount).SubItems.Add(cbfiyat)
                    lv1.Items(inotocount).SubItems.Add(ckasaf)
                    lv1.Items(inotocount).SubItems.Add("0")
                    inotocount += 1
                End If
idmm:
                strLine = objStreamReader.ReadLine()
            Loop
            objStreamReader.Close()
        Catch ex As Exception
            Try
                ' The reader is closed after any failure; the message appears only if closing
                ' itself fails.
                objStreamReader.Close()
            Catch exx As Exception
                MsgBox("İşlemden Vazgeçildi !")
            End Try
        End Try
        Try
            ' When no row was added, index -1 throws and the error is ignored.
            lv1.Items(inotocount - 1).EnsureVisible()
        Catch ex As Exception

        End Try
        ' The total counts every row in lv1, not only those from this file.
        tlll.Text = lv1.Items.Count & " Satış Listelendi.."
    End Sub

    Private Sub btnkapat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnkapat.Click
        Me.Close()
    End Sub
    Private Sub lv1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lv1.DoubleClick
        secgonder()
    End Sub
    Public Sub secgonder()
        ' sesecildimi sets mm to 1 only when a row is selected, because reading SelectedItems(0)
        ' throws when none is.
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        sesecildimi()
        If mm = 0 Then
            tlll.Text = "Satış Seçiniz.."
            Exit Sub
        End If
        If lblnerden.Text = "VOS" Then
            ' The row's fields are passed in this order: item text, date-time, two of its fields,
            ' litres, amount, unit price and the mapped name. Column 2 and the duplicate in column
            ' 8 are not passed.
            frm_vosislem.onlidengelen(lv1.SelectedItems(0).Text, lv1.SelectedItems(0).SubItems(1).Text, lv1.SelectedItems(0).SubItems(3).Text, lv1.SelectedItems(0).SubItems(4).Text, lv1.SelectedItems(0).SubItems(5).Text, lv1.SelectedItems(0).SubItems(6).Text, lv1.SelectedItems(0).SubItems(7).Text, lv1.SelectedItems(0).SubItems(9).Text)
        End If
        ' The form closes after a valid selection even when the origin is not "VOS".
        Me.Close()
    End Sub
    Public Sub sesecildimi()
        Try
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub
    Private Sub btnyeni_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnyeni.Click
        secgonder()
    End Sub
    Private Sub lv1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lv1.SelectedIndexChanged
    End Sub
End Class
