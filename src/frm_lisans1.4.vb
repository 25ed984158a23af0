' Builds a license serial on this form from a firm identifier and six digit values the form
' already holds, and writes it into the serial text box. The routine splits the identifier into
' single characters. The fourth character picks one of two table sets. Each digit diay1 to diay6
' is then mapped through its own ten-entry table to a three-character code. Finally the codes,
' some raw digits and some identifier characters are interleaved after a label prefix. The diay
' and Ceser members are not declared in the routine, so they are shared state: the digits must be
' set before the call, and the codes stay set afterwards.
Partial Public Class frm_lisans1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the first four characters of the identifier are read. The result is not returned; it
    ''' goes to txtseri.Text.
    ''' </summary>
    Public Sub ayarseri5(ByVal firmaidsag3 As String)
        ' Left and Mid return an empty string for a short or Nothing input, so "12" leaves firid3
        ' and firid4 empty. The empty firid4 then fails the numeric conversion in the next test
        ' and throws an InvalidCastException.
        firid1 = Microsoft.VisualBasic.Left(firmaidsag3, 1)
        firid2 = Mid(firmaidsag3, 2, 1)
        firid3 = Mid(firmaidsag3, 3, 1)
        firid4 = Mid(firmaidsag3, 4, 1)
        ' The fourth identifier character chooses the tables. "0" to "4" use the first set below
        ' and "5" to "9" the second, so "1234" takes the first set and "1239" the second. A
        ' non-numeric character such as "A" cannot be converted and throws.
        If (firid4 * 1) < 5 Then
            ' Multiplying by 1 forces a numeric comparison, so a digit held as text such as "7"
            ' matches 7. The ten tests are independent If blocks rather than ElseIf, but at most
            ' one can match. A value outside 0 to 9, or with a fraction, matches none, and Ceser1
            ' keeps whatever an earlier call left in it.
            If (diay1 * 1) = 0 Then
                Ceser1 = "87D"
            End If
            If (diay1 * 1) = 1 Then
                Ceser1 = "88F"
            End If
            If (diay1 * 1) = 2 Then
                Ceser1 = "89G"
            End If
            If (diay1 * 1) = 3 Then
                Ceser1 = "90H"
            End If
            If (diay1 * 1) = 4 Then
                Ceser1 = "91K"
            End If
            If (diay1 * 1) = 5 Then
                Ceser1 = "92L"
            End If
            If (diay1 * 1) = 6 Then
                Ceser1 = "03U"
            End If
            If (diay1 * 1) = 7 Then
                Ceser1 = "04E"
            End If
            If (diay1 * 1) = 8 Then
                Ceser1 = "05R"
            End If
            If (diay1 * 1) = 9 Then
                Ceser1 = "16T"
            End If
            ' diay2 is mapped through its own ten codes, separate from diay1's table, and the same
            ' keep-on-no-match rule applies to Ceser2.
            If (diay2 * 1) = 0 Then
                Ceser2 = "17Y"
            End If
            If (diay2 * 1) = 1 Then
                Ceser2 = "18U"
            End If
            If (diay2 * 1) = 2 Then
                Ceser2 = "29K"
            End If
            If (diay2 * 1) = 3 Then
                Ceser2 = "20L"
            End If
            If (diay2 * 1) = 4 Then
                Ceser2 = "21H"
            End If
            If (diay2 * 1) = 5 Then
                Ceser2 = "32G"
            End If
            If (diay2 * 1) = 6 Then
                Ceser2 = "33F"
            End If
            If (diay2 * 1) = 7 Then
                Ceser2 = "34D"
            End If
            If (diay2 * 1) = 8 Then
                Ceser2 = "45S"
            End If
            If (diay2 * 1) = 9 Then
                Ceser2 = "46A"
            End If
            ' diay3 never appears raw in the serial, so Ceser3 is the only trace of that digit in
            ' the output.
            If (diay3 * 1) = 0 Then
                Ceser3 = "47Z"
            End If
            If (diay3 * 1) = 1 Then
                Ceser3 = "58C"
            End If
            If (diay3 * 1) = 2 Then
                Ceser3 = "59V"
            End If
            If (diay3 * 1) = 3 Then
                Ceser3 = "50B"
            End If
            If (diay3 * 1) = 4 Then
                Ceser3 = "61N"
            End If
            If (diay3 * 1) = 5 Then
                Ceser3 = "62M"
            End If
            If (diay3 * 1) = 6 Then
                Ceser3 = "63E"
            End If
            If (diay3 * 1) = 7 Then
                Ceser3 = "74R"
            End If
            If (diay3 * 1) = 8 Then
                Ceser3 = "75T"
            End If
            If (diay3 * 1) = 9 Then
                Ceser3 = "76Y"
            End If
            ' Like diay3, diay4 contributes to the serial only through Ceser4.
            If (diay4 * 1) = 0 Then
                Ceser4 = "87U"
            End If
            If (diay4 * 1) = 1 Then
                Ceser4 = "88L"
            End If
            If (diay4 * 1) = 2 Then
                Ceser4 = "89K"
            End If
            If (diay4 * 1) = 3 Then
                Ceser4 = "90H"
            End If
            If (diay4 * 1) = 4 Then
                Ceser4 = "91G"
            End If
            If (diay4 * 1) = 5 Then
                Ceser4 = "92F"
            End If
            If (diay4 * 1) = 6 Then
                Ceser4 = "03D"
            End If
            If (diay4 * 1) = 7 Then
                Ceser4 = "04A"
            End If
            If (diay4 * 1) = 8 Then
                Ceser4 = "05S"
            End If
            If (diay4 * 1) = 9 Then
                Ceser4 = "16Z"
            End If
            ' diay5 gets a code here and also appears as a raw digit near the end of the serial.
            If (diay5 * 1) = 0 Then
                Ceser5 = "17C"
            End If
            If (diay5 * 1) = 1 Then
                Ceser5 = "18V"
            End If
            If (diay5 * 1) = 2 Then
                Ceser5 = "29B"
            End If
            If (diay5 * 1) = 3 Then
                Ceser5 = "20N"
            End If
            If (diay5 * 1) = 4 Then
                Ceser5 = "21M"
            End If
            If (diay5 * 1) = 5 Then
                Ceser5 = "32E"
            End If
            If (diay5 * 1) = 6 Then
                Ceser5 = "33R"
            End If
            If (diay5 * 1) = 7 Then
                Ceser5 = "34T"
            End If
            If (diay5 * 1) = 8 Then
                Ceser5 = "45Y"
            End If
            If (diay5 * 1) = 9 Then
                Ceser5 = "46U"
            End If
            ' diay6 is the last digit mapped in the first set; its raw value sits right after
            ' Ceser2 in the serial.
            If (diay6 * 1) = 0 Then
                Ceser6 = "47L"
            End If
            If (diay6 * 1) = 1 Then
                Ceser6 = "58K"
            End If
            If (diay6 * 1) = 2 Then
                Ceser6 = "59H"
            End If
            If (diay6 * 1) = 3 Then
                Ceser6 = "50G"
            End If
            If (diay6 * 1) = 4 Then
                Ceser6 = "61F"
            End If
            If (diay6 * 1) = 5 Then
                Ceser6 = "62D"
            End If
            If (diay6 * 1) = 6 Then
                Ceser6 = "63S"
            End If
            If (diay6 * 1) = 7 Then
                Ceser6 = "74A"
            End If
            If (diay6 * 1) = 8 Then
                Ceser6 = "75Z"
            End If
            If (diay6 * 1) = 9 Then
                Ceser6 = "76C"
            End If
        Else
            ' The second table set applies when the fourth identifier character is 5 or more. It
            ' has the same per-digit structure with a different set of codes, so changing only
            ' that character can change every code in the serial.
            If (diay1 * 1) = 0 Then
                Ceser1 = "35A"
            End If
            If (diay1 * 1) = 1 Then
                Ceser1 = "36Z"
            End If
            If (diay1 * 1) = 2 Then
                Ceser1 = "37S"
            End If
            If (diay1 * 1) = 3 Then
                Ceser1 = "48C"
            End If
            If (diay1 * 1) = 4 Then
                Ceser1 = "49D"
            End If
            If (diay1 * 1) = 5 Then
                Ceser1 = "40V"
            End If
            If (diay1 * 1) = 6 Then
                Ceser1 = "51F"
            End If
            If (diay1 * 1) = 7 Then
                Ceser1 = "52B"
            End If
            If (diay1 * 1) = 8 Then
                Ceser1 = "53G"
            End If
            If (diay1 * 1) = 9 Then
                Ceser1 = "64N"
            End If
            ' As in the first set, each position has its own table. An unmatched digit leaves the
            ' earlier Ceser value untouched.
            If (diay2 * 1) = 0 Then
                Ceser2 = "65M"
            End If
            If (diay2 * 1) = 1 Then
                Ceser2 = "66H"
            End If
            If (diay2 * 1) = 2 Then
                Ceser2 = "77K"
            End If
            If (diay2 * 1) = 3 Then
                Ceser2 = "78L"
            End If
            If (diay2 * 1) = 4 Then
                Ceser2 = "79U"
            End If
            If (diay2 * 1) = 5 Then
                Ceser2 = "80H"
            End If
            If (diay2 * 1) = 6 Then
                Ceser2 = "81T"
            End If
            If (diay2 * 1) = 7 Then
                Ceser2 = "82F"
            End If
            If (diay2 * 1) = 8 Then
                Ceser2 = "93R"
            End If
            If (diay2 * 1) = 9 Then
                Ceser2 = "94D"
            End If
            If (diay3 * 1) = 0 Then
                Ceser3 = "95E"
            End If
            If (diay3 * 1) = 1 Then
                Ceser3 = "06S"
            End If
            If (diay3 * 1) = 2 Then
                Ceser3 = "07A"
            End If
            If (diay3 * 1) = 3 Then
                Ceser3 = "08S"
            End If
            If (diay3 * 1) = 4 Then
                Ceser3 = "19D"
            End If
            If (diay3 * 1) = 5 Then
                Ceser3 = "10F"
            End If
            If (diay3 * 1) = 6 Then
                Ceser3 = "11G"
            End If
            If (diay3 * 1) = 7 Then
                Ceser3 = "22H"
            End If
            If (diay3 * 1) = 8 Then
                Ceser3 = "23K"
            End If
            If (diay3 * 1) = 9 Then
                Ceser3 = "24L"
            End If
            ' diay4 again contributes only through its code, Ceser4.
            If (diay4 * 1) = 0 Then
                Ceser4 = "35M"
            End If
            If (diay4 * 1) = 1 Then
                Ceser4 = "36N"
            End If
            If (diay4 * 1) = 2 Then
                Ceser4 = "37B"
            End If
            If (diay4 * 1) = 3 Then
                Ceser4 = "48V"
            End If
            If (diay4 * 1) = 4 Then
                Ceser4 = "49C"
            End If
            If (diay4 * 1) = 5 Then
                Ceser4 = "40Z"
            End If
            If (diay4 * 1) = 6 Then
                Ceser4 = "51A"
            End If
            If (diay4 * 1) = 7 Then
                Ceser4 = "52S"
            End If
            If (diay4 * 1) = 8 Then
                Ceser4 = "53D"
            End If
            If (diay4 * 1) = 9 Then
                Ceser4 = "64F"
            End If
            If (diay5 * 1) = 0 Then
                Ceser5 = "65G"
            End If
            If (diay5 * 1) = 1 Then
                Ceser5 = "66H"
            End If
            If (diay5 * 1) = 2 Then
                Ceser5 = "77K"
            End If
            If (diay5 * 1) = 3 Then
                Ceser5 = "78L"
            End If
            If (diay5 * 1) = 4 Then
                Ceser5 = "79P"
            End If
            If (diay5 * 1) = 5 Then
                Ceser5 = "80Y"
            End If
            If (diay5 * 1) = 6 Then
                Ceser5 = "81T"
            End If
            If (diay5 * 1) = 7 Then
                Ceser5 = "82R"
            End If
            If (diay5 * 1) = 8 Then
                Ceser5 = "93E"
            End If
            If (diay5 * 1) = 9 Then
                Ceser5 = "94A"
            End If
            ' This is the last mapping in the second set; after it, all six codes are ready for
            ' assembly.
            If (diay6 * 1) = 0 Then
                Ceser6 = "95S"
            End If
            If (diay6 * 1) = 1 Then
                Ceser6 = "06D"
            End If
            If (diay6 * 1) = 2 Then
                Ceser6 = "07F"
            End If
            If (diay6 * 1) = 3 Then
                Ceser6 = "08G"
            End If
            If (diay6 * 1) = 4 Then
                Ceser6 = "19H"
            End If
            If (diay6 * 1) = 5 Then
                Ceser6 = "10N"
            End If
            If (diay6 * 1) = 6 Then
                Ceser6 = "11B"
            End If
            If (diay6 * 1) = 7 Then
                Ceser6 = "22V"
            End If
            If (diay6 * 1) = 8 Then
                Ceser6 = "23Z"
            End If
            If (diay6 * 1) = 9 Then
                Ceser6 = "24A"
            End If

        End If
        ' The label text is a prefix. Digits and identifier characters are placed out of order,
        ' and diay3 and diay4 appear only through their codes. With single-character digits and a
        ' four-character identifier, 25 characters follow the prefix: six three-character codes
        ' (18), four raw digits (diay1, diay6, diay2, diay5) and three identifier characters
        ' (firid3, firid4, firid2). Any change to this order or to a table changes every serial
        ' the routine produces.
        txtseri.Text = Labelayrac.Text & Ceser1 & diay1 & Ceser2 & diay6 & Ceser3 & firid3 & firid4 & Ceser4 & Ceser5 & Ceser6 & diay2 & diay5 & firid2

    End Sub
End Class
