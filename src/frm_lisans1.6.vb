' Turns the answer code typed into txtaticevap into nine digit strings: six three-character groups
' become dixx1 to dixx6, and three two-character pairs become farid2 to farid4. gelenverianaliz is
' the entry point. It slices the text into the class-level fields cevv1 to cevv6 and fevv2 to
' fevv4, resets every output to "0", then reads the number in Labelayrac to pick one table routine
' for the groups and one for the pairs. The table routines only read those slice fields and only
' write the outputs, so they depend on the slicing and reset happening first. A slice that matches
' no entry in its table leaves its output at "0".
Partial Public Class frm_lisans1
    Inherits System.Windows.Forms.Form


    Sub gelenverianaliz()


        ' The answer text must hold at least 24 characters, because Substring throws
        ' ArgumentOutOfRangeException when start plus length runs past the end. A shorter entry
        ' therefore fails here, before any output is reset, and characters past position 23 are
        ' ignored. Example: with a 24-character entry, cevv1 takes positions 0-2 and cevv6 takes
        ' positions 15-17.
        cevv1 = txtaticevap.Text.Substring(0, 3)
        cevv2 = txtaticevap.Text.Substring(3, 3)
        cevv3 = txtaticevap.Text.Substring(6, 3)
        cevv4 = txtaticevap.Text.Substring(9, 3)
        cevv5 = txtaticevap.Text.Substring(12, 3)
        cevv6 = txtaticevap.Text.Substring(15, 3)

        ' The pairs start right after the six groups, at position 18, and take two characters
        ' each, so the last pair ends at position 23.
        fevv2 = txtaticevap.Text.Substring(18, 2)
        fevv3 = txtaticevap.Text.Substring(20, 2)
        fevv4 = txtaticevap.Text.Substring(22, 2)

        ' Every output is reset before the lookups because a table routine writes an output only
        ' when its slice matches. Without this reset, a digit from an earlier call would survive
        ' an unmatched slice.
        dixx1 = "0"
        dixx2 = "0"
        dixx3 = "0"
        dixx4 = "0"
        dixx5 = "0"
        dixx6 = "0"
        farid2 = "0"
        farid3 = "0"
        farid4 = "0"

        ' Multiplying the label text by 1 makes Visual Basic convert it to a number, so a
        ' non-numeric label throws InvalidCastException. Each pair of values (0-1, 2-3, 4-5, 6-7,
        ' 8-9) selects one group table. Any other number, such as 10 or 2.5, matches no branch,
        ' and all six group outputs stay "0".
        If Labelayrac.Text * 1 = 0 Or Labelayrac.Text * 1 = 1 Then
            cevap0()
        ElseIf Labelayrac.Text * 1 = 2 Or Labelayrac.Text * 1 = 3 Then
            cevap1()


        ElseIf Labelayrac.Text * 1 = 4 Or Labelayrac.Text * 1 = 5 Then
            cevap2()


        ElseIf Labelayrac.Text * 1 = 6 Or Labelayrac.Text * 1 = 7 Then
            cevap3()


        ElseIf Labelayrac.Text * 1 = 8 Or Labelayrac.Text * 1 = 9 Then
            cevap4()

        End If


        ' The pair tables are chosen with a different split from the group tables: 0-2, 3-5, 6-7
        ' and 8-9. Example: a label of 3 runs cevap1 above but firidcev2 here, while a label of 2
        ' runs cevap1 and firidcev1.
        If Labelayrac.Text * 1 = 0 Or Labelayrac.Text * 1 = 1 Or Labelayrac.Text * 1 = 2 Then
            firidcev1()
        ElseIf Labelayrac.Text * 1 = 3 Or Labelayrac.Text * 1 = 4 Or Labelayrac.Text * 1 = 5 Then
            firidcev2()
        ElseIf Labelayrac.Text * 1 = 6 Or Labelayrac.Text * 1 = 7 Then
            firidcev3()
        ElseIf Labelayrac.Text * 1 = 8 Or Labelayrac.Text * 1 = 9 Then
            firidcev4()


        End If

    End Sub

    ''' <summary>
    ''' Maps each two-character pair to a digit string, using a separate ten-entry table for each of
    ''' fevv2, fevv3 and fevv4. Each If is tested on its own rather than in an ElseIf chain. The
    ''' result is the same because the ten literals within one table are distinct, so at most one
    ''' assignment fires per output.
    ''' </summary>
    Sub firidcev1()
        If fevv2 = "88" Then
            farid2 = "0"
        End If
        If fevv2 = "89" Then
            farid2 = "1"
        End If
        If fevv2 = "80" Then
            farid2 = "2"
        End If
        If fevv2 = "61" Then
            farid2 = "3"
        End If
        If fevv2 = "62" Then
            farid2 = "4"
        End If
        If fevv2 = "63" Then
            farid2 = "5"
        End If
        If fevv2 = "44" Then
            farid2 = "6"
        End If
        If fevv2 = "45" Then
            farid2 = "7"
        End If
        If fevv2 = "46" Then
            farid2 = "8"
        End If
        If fevv2 = "27" Then
            farid2 = "9"
        End If

        ' fevv3 is checked against a table different from fevv2's. For example, "28" maps farid3
        ' to "0" here, but "28" is absent from the fevv2 table, so in that position it leaves
        ' farid2 at its reset value.
        If fevv3 = "28" Then
            farid3 = "0"
        End If
        If fevv3 = "29" Then
            farid3 = "1"
        End If
        ' The comparison is exact text, so "00" matches only the two-character pair itself, which
        ' is what Substring always yields here.
        If fevv3 = "00" Then
            farid3 = "2"
        End If
        If fevv3 = "01" Then
            farid3 = "3"
        End If
        If fevv3 = "02" Then
            farid3 = "4"
        End If
        If fevv3 = "83" Then
            farid3 = "5"
        End If
        If fevv3 = "84" Then
            farid3 = "6"
        End If
        If fevv3 = "85" Then
            farid3 = "7"
        End If
        If fevv3 = "66" Then
            farid3 = "8"
        End If
        If fevv3 = "67" Then
            farid3 = "9"
        End If

        ' fevv4 has a third table of its own. A pair missing from it, such as "99", leaves farid4
        ' at the reset "0", which cannot be told apart from a real match on "68".
        If fevv4 = "68" Then
            farid4 = "0"
        End If
        If fevv4 = "49" Then
            farid4 = "1"
        End If
        If fevv4 = "40" Then
            farid4 = "2"
        End If
        If fevv4 = "41" Then
            farid4 = "3"
        End If
        If fevv4 = "22" Then
            farid4 = "4"
        End If
        If fevv4 = "23" Then
            farid4 = "5"
        End If
        If fevv4 = "24" Then
            farid4 = "6"
        End If
        If fevv4 = "05" Then
            farid4 = "7"
        End If
        If fevv4 = "06" Then
            farid4 = "8"
        End If
        If fevv4 = "07" Then
            farid4 = "9"
        End If
    End Sub
    ''' <summary>
    ''' Unlike firidcev1, this routine checks all three pairs against the same ten literals, so
    ''' equal pairs in different positions give equal digits. Example: a pair "62" yields "4"
    ''' whether it sits in fevv2, fevv3 or fevv4.
    ''' </summary>
    Sub firidcev2()
        If fevv2 = "28" Then
            farid2 = "0"
        End If
        If fevv2 = "39" Then
            farid2 = "1"
        End If
        If fevv2 = "40" Then
            farid2 = "2"
        End If
        If fevv2 = "51" Then
            farid2 = "3"
        End If
        If fevv2 = "62" Then
            farid2 = "4"
        End If
        If fevv2 = "73" Then
            farid2 = "5"
        End If
        If fevv2 = "84" Then
            farid2 = "6"
        End If
        If fevv2 = "95" Then
            farid2 = "7"
        End If
        If fevv2 = "06" Then
            farid2 = "8"
        End If
        If fevv2 = "17" Then
            farid2 = "9"
        End If
        ' These lists repeat the fevv2 list exactly. Keeping all three identical is what makes a
        ' digit independent of the pair's position in this routine.
        If fevv3 = "28" Then
            farid3 = "0"
        End If
        If fevv3 = "39" Then
            farid3 = "1"
        End If
        If fevv3 = "40" Then
            farid3 = "2"
        End If
        If fevv3 = "51" Then
            farid3 = "3"
        End If
        If fevv3 = "62" Then
            farid3 = "4"
        End If
        If fevv3 = "73" Then
            farid3 = "5"
        End If
        If fevv3 = "84" Then
            farid3 = "6"
        End If
        If fevv3 = "95" Then
            farid3 = "7"
        End If
        If fevv3 = "06" Then
            farid3 = "8"
        End If
        If fevv3 = "17" Then
            farid3 = "9"
        End If

        If fevv4 = "28" Then
            farid4 = "0"
        End If
        If fevv4 = "39" Then
            farid4 = "1"
        End If
        If fevv4 = "40" Then
            farid4 = "2"
        End If
        If fevv4 = "51" Then
            farid4 = "3"
        End If
        If fevv4 = "62" Then
            farid4 = "4"
        End If
        If fevv4 = "73" Then
            farid4 = "5"
        End If
        If fevv4 = "84" Then
            farid4 = "6"
        End If
        If fevv4 = "95" Then
            farid4 = "7"
        End If
        If fevv4 = "06" Then
            farid4 = "8"
        End If
        If fevv4 = "17" Then
            farid4 = "9"
        End If
    End Sub
    ''' <summary>
    ''' Each of the three pairs has its own table here. Example: "24" in fevv2 gives "9", but "24"
    ''' is not in the fevv4 table, so in that position farid4 stays "0".
    ''' </summary>
    Sub firidcev3()
        If fevv2 = "32" Then
            farid2 = "0"
        End If
        If fevv2 = "43" Then
            farid2 = "1"
        End If
        If fevv2 = "54" Then
            farid2 = "2"
        End If
        If fevv2 = "65" Then
            farid2 = "3"
        End If
        If fevv2 = "76" Then
            farid2 = "4"
        End If
        If fevv2 = "87" Then
            farid2 = "5"
        End If
        If fevv2 = "98" Then
            farid2 = "6"
        End If
        If fevv2 = "02" Then
            farid2 = "7"
        End If
        If fevv2 = "13" Then
            farid2 = "8"
        End If
        If fevv2 = "24" Then
            farid2 = "9"
        End If
        ' The fevv3 table shares no literal with the fevv2 table above, so no pair means the same
        ' thing in both positions.
        If fevv3 = "35" Then
            farid3 = "0"
        End If
        If fevv3 = "46" Then
            farid3 = "1"
        End If
        If fevv3 = "57" Then
            farid3 = "2"
        End If
        If fevv3 = "68" Then
            farid3 = "3"
        End If
        If fevv3 = "72" Then
            farid3 = "4"
        End If
        If fevv3 = "83" Then
            farid3 = "5"
        End If
        If fevv3 = "94" Then
            farid3 = "6"
        End If
        If fevv3 = "05" Then
            farid3 = "7"
        End If
        If fevv3 = "16" Then
            farid3 = "8"
        End If
        If fevv3 = "27" Then
            farid3 = "9"
        End If

        If fevv4 = "38" Then
            farid4 = "0"
        End If
        If fevv4 = "42" Then
            farid4 = "1"
        End If
        If fevv4 = "53" Then
            farid4 = "2"
        End If
        If fevv4 = "64" Then
            farid4 = "3"
        End If
        If fevv4 = "75" Then
            farid4 = "4"
        End If
        If fevv4 = "86" Then
            farid4 = "5"
        End If
        If fevv4 = "97" Then
            farid4 = "6"
        End If
        If fevv4 = "08" Then
            farid4 = "7"
        End If
        If fevv4 = "12" Then
            farid4 = "8"
        End If
        If fevv4 = "23" Then
            farid4 = "9"
        End If
    End Sub
    ''' <summary>
    ''' Here fevv2 and fevv4 share one table, while fevv3 has its own. Example: "70" gives "5" in
    ''' fevv2 or fevv4, but it is not in the fevv3 table, so farid3 stays "0".
    ''' </summary>
    Sub firidcev4()
        If fevv2 = "65" Then
            farid2 = "0"
        End If
        If fevv2 = "76" Then
            farid2 = "1"
        End If
        If fevv2 = "87" Then
            farid2 = "2"
        End If
        If fevv2 = "98" Then
            farid2 = "3"
        End If
        If fevv2 = "69" Then
            farid2 = "4"
        End If
        If fevv2 = "70" Then
            farid2 = "5"
        End If
        If fevv2 = "81" Then
            farid2 = "6"
        End If
        If fevv2 = "92" Then
            farid2 = "7"
        End If
        If fevv2 = "63" Then
            farid2 = "8"
        End If
        If fevv2 = "74" Then
            farid2 = "9"
        End If

        ' Several literals here also appear in the tables of earlier routines with different
        ' digits. A pair's meaning therefore depends on both its position and the routine chosen
        ' from Labelayrac.
        If fevv3 = "85" Then
            farid3 = "0"
        End If
        If fevv3 = "96" Then
            farid3 = "1"
        End If
        If fevv3 = "67" Then
            farid3 = "2"
        End If
        If fevv3 = "78" Then
            farid3 = "3"
        End If
        If fevv3 = "89" Then
            farid3 = "4"
        End If
        If fevv3 = "90" Then
            farid3 = "5"
        End If
        If fevv3 = "61" Then
            farid3 = "6"
        End If
        If fevv3 = "72" Then
            farid3 = "7"
        End If
        If fevv3 = "83" Then
            farid3 = "8"
        End If
        If fevv3 = "94" Then
            farid3 = "9"
        End If

        If fevv4 = "65" Then
            farid4 = "0"
        End If
        If fevv4 = "76" Then
            farid4 = "1"
        End If
        If fevv4 = "87" Then
            farid4 = "2"
        End If
        If fevv4 = "98" Then
            farid4 = "3"
        End If
        If fevv4 = "69" Then
            farid4 = "4"
        End If
        If fevv4 = "70" Then
            farid4 = "5"
        End If
        If fevv4 = "81" Then
            farid4 = "6"
        End If
        If fevv4 = "92" Then
            farid4 = "7"
        End If
        If fevv4 = "63" Then
            farid4 = "8"
        End If
        If fevv4 = "74" Then
            farid4 = "9"
        End If
    End Sub
    ''' <summary>
    ''' Runs for label values 0 and 1. It maps each three-character group, cevv1 to cevv6, to a
    ''' digit in dixx1 to dixx6 through six separate ten-entry tables. Matching is exact string
    ''' equality, so leading zeros count: "004" in cevv1 gives "6". A group outside its table leaves
    ''' its output at the reset "0".
    ''' </summary>
    Sub cevap0()
        If cevv1 = "470" Then
            dixx1 = "0"
        End If
        If cevv1 = "570" Then
            dixx1 = "1"
        End If
        If cevv1 = "680" Then
            dixx1 = "2"
        End If
        If cevv1 = "782" Then
            dixx1 = "3"
        End If
        If cevv1 = "892" Then
            dixx1 = "4"
        End If
        If cevv1 = "992" Then
            dixx1 = "5"
        End If
        If cevv1 = "004" Then
            dixx1 = "6"
        End If
        If cevv1 = "104" Then
            dixx1 = "7"
        End If
        If cevv1 = "216" Then
            dixx1 = "8"
        End If
        If cevv1 = "316" Then
            dixx1 = "9"
        End If

        ' Each group has its own list. "426" appears only for cevv2, so the same three characters
        ' in cevv1 would leave dixx1 unchanged.
        If cevv2 = "426" Then
            dixx2 = "0"
        End If
        If cevv2 = "528" Then
            dixx2 = "1"
        End If
        If cevv2 = "638" Then
            dixx2 = "2"
        End If
        If cevv2 = "738" Then
            dixx2 = "3"
        End If
        If cevv2 = "840" Then
            dixx2 = "4"
        End If
        If cevv2 = "940" Then
            dixx2 = "5"
        End If
        If cevv2 = "050" Then
            dixx2 = "6"
        End If
        If cevv2 = "152" Then
            dixx2 = "7"
        End If
        If cevv2 = "262" Then
            dixx2 = "8"
        End If
        If cevv2 = "362" Then
            dixx2 = "9"
        End If

        If cevv3 = "474" Then
            dixx3 = "0"
        End If
        If cevv3 = "574" Then
            dixx3 = "1"
        End If
        If cevv3 = "684" Then
            dixx3 = "2"
        End If
        If cevv3 = "786" Then
            dixx3 = "3"
        End If
        If cevv3 = "896" Then
            dixx3 = "4"
        End If
        If cevv3 = "996" Then
            dixx3 = "5"
        End If
        If cevv3 = "008" Then
            dixx3 = "6"
        End If
        If cevv3 = "108" Then
            dixx3 = "7"
        End If
        If cevv3 = "218" Then
            dixx3 = "8"
        End If
        If cevv3 = "310" Then
            dixx3 = "9"
        End If

        ' The ten literals for cevv4 are distinct, so at most one If assigns dixx4, and the order
        ' of the Ifs does not change the result.
        If cevv4 = "420" Then
            dixx4 = "0"
        End If
        If cevv4 = "520" Then
            dixx4 = "1"
        End If
        If cevv4 = "632" Then
            dixx4 = "2"
        End If
        If cevv4 = "732" Then
            dixx4 = "3"
        End If
        If cevv4 = "842" Then
            dixx4 = "4"
        End If
        If cevv4 = "144" Then
            dixx4 = "5"
        End If
        If cevv4 = "054" Then
            dixx4 = "6"
        End If
        If cevv4 = "154" Then
            dixx4 = "7"
        End If
        If cevv4 = "266" Then
            dixx4 = "8"
        End If
        If cevv4 = "366" Then
            dixx4 = "9"
        End If

        If cevv5 = "476" Then
            dixx5 = "0"
        End If
        If cevv5 = "578" Then
            dixx5 = "1"
        End If
        If cevv5 = "688" Then
            dixx5 = "2"
        End If
        If cevv5 = "788" Then
            dixx5 = "3"
        End If
        If cevv5 = "890" Then
            dixx5 = "4"
        End If
        If cevv5 = "190" Then
            dixx5 = "5"
        End If
        If cevv5 = "000" Then
            dixx5 = "6"
        End If
        If cevv5 = "102" Then
            dixx5 = "7"
        End If
        If cevv5 = "212" Then
            dixx5 = "8"
        End If
        If cevv5 = "312" Then
            dixx5 = "9"
        End If

        ' dixx6, like the other outputs, keeps "0" when cevv6 is not among these ten values, for
        ' example "999".
        If cevv6 = "424" Then
            dixx6 = "0"
        End If
        If cevv6 = "584" Then
            dixx6 = "1"
        End If
        If cevv6 = "634" Then
            dixx6 = "2"
        End If
        If cevv6 = "736" Then
            dixx6 = "3"
        End If
        If cevv6 = "846" Then
            dixx6 = "4"
        End If
        If cevv6 = "146" Then
            dixx6 = "5"
        End If
        If cevv6 = "958" Then
            dixx6 = "6"
        End If
        If cevv6 = "158" Then
            dixx6 = "7"
        End If
        If cevv6 = "268" Then
            dixx6 = "8"
        End If
        If cevv6 = "360" Then
            dixx6 = "9"
        End If

    End Sub

End Class
