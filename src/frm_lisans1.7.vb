' Turns six three-character code strings, held in cevv1 through cevv6, into six one-digit strings
' written to dixx1 through dixx6, using one of three fixed lookup schemes. Each of cevap1, cevap2
' and cevap3 is its own scheme, with a ten-entry table for each position, and each code is
' compared to the entries by whole-string equality. None of the methods clears or reads the dixx
' values first. A position whose code matches no entry therefore keeps whatever digit it already
' held, and a later call to another scheme overwrites only the positions its tables match. The
' cevv values must be set before the chosen method runs, and the dixx values hold its result only
' once it returns.
Partial Public Class frm_lisans1
    Inherits System.Windows.Forms.Form

#Region "lisanslama"

    ''' <summary>
    ''' First scheme. Positions 1 and 4 share one table, 2 and 5 share another, and 3 and 6 share a
    ''' third, so equal codes in paired positions give equal digits. Every If is tested, since none
    ''' uses ElseIf, so each call makes sixty comparisons whatever the input. If a value appeared
    ''' twice in one block, the later assignment would decide the digit. Example: cevv1 = "273" and
    ''' cevv4 = "273" give dixx1 = "1" and dixx4 = "1".
    ''' </summary>
    Public Sub cevap1()
        ' The match is on the exact string. "261" matches, but " 261" or "0261" do not. A cevv1
        ' that is Nothing compares as an empty string under Visual Basic string equality, so it
        ' matches no three-character entry and leaves dixx1 untouched.
        If cevv1 = "261" Then
            dixx1 = "0"
        End If
        If cevv1 = "273" Then
            dixx1 = "1"
        End If
        If cevv1 = "285" Then
            dixx1 = "2"
        End If
        If cevv1 = "397" Then
            dixx1 = "3"
        End If
        If cevv1 = "309" Then
            dixx1 = "4"
        End If
        If cevv1 = "311" Then
            dixx1 = "5"
        End If
        If cevv1 = "423" Then
            dixx1 = "6"
        End If
        If cevv1 = "435" Then
            dixx1 = "7"
        End If
        If cevv1 = "447" Then
            dixx1 = "8"
        End If
        If cevv1 = "559" Then
            dixx1 = "9"
        End If
        '-----------------------------
        If cevv2 = "561" Then
            ' The second position's table has no entries in common with the first's. A code valid
            ' in one position can therefore go unmatched in another. For example, cevv2 = "261"
            ' leaves dixx2 as it was, while cevv2 = "711" sets it to "5".
            dixx2 = "0"
        End If
        If cevv2 = "573" Then
            dixx2 = "1"
        End If
        If cevv2 = "685" Then
            dixx2 = "2"
        End If
        If cevv2 = "697" Then
            dixx2 = "3"
        End If
        If cevv2 = "609" Then
            dixx2 = "4"
        End If
        If cevv2 = "711" Then
            dixx2 = "5"
        End If
        If cevv2 = "723" Then
            dixx2 = "6"
        End If
        If cevv2 = "735" Then
            dixx2 = "7"
        End If
        If cevv2 = "847" Then
            dixx2 = "8"
        End If
        If cevv2 = "859" Then
            dixx2 = "9"
        End If
        '--------------------
        If cevv3 = "861" Then
            ' This table holds codes with leading zeros, such as "009", "011" and "023". The codes
            ' must stay strings all the way to this comparison. Converting cevv3 to a number and
            ' back would turn "009" into "9", and it would no longer match the entry that gives
            ' "4".
            dixx3 = "0"
        End If
        If cevv3 = "973" Then
            dixx3 = "1"
        End If
        If cevv3 = "985" Then
            dixx3 = "2"
        End If
        If cevv3 = "997" Then
            dixx3 = "3"
        End If
        If cevv3 = "009" Then
            dixx3 = "4"
        End If
        If cevv3 = "011" Then
            dixx3 = "5"
        End If
        If cevv3 = "023" Then
            dixx3 = "6"
        End If
        If cevv3 = "135" Then
            dixx3 = "7"
        End If
        If cevv3 = "147" Then
            dixx3 = "8"
        End If
        If cevv3 = "159" Then
            dixx3 = "9"
        End If
        '----------------
        If cevv4 = "261" Then
            ' The fourth position reuses the first position's table entry for entry, so cevv4 =
            ' "559" gives dixx4 = "9", just as cevv1 = "559" gives dixx1 = "9".
            dixx4 = "0"
        End If
        If cevv4 = "273" Then
            dixx4 = "1"
        End If
        If cevv4 = "285" Then
            dixx4 = "2"
        End If
        If cevv4 = "397" Then
            dixx4 = "3"
        End If
        If cevv4 = "309" Then
            dixx4 = "4"
        End If
        If cevv4 = "311" Then
            dixx4 = "5"
        End If
        If cevv4 = "423" Then
            dixx4 = "6"
        End If
        If cevv4 = "435" Then
            dixx4 = "7"
        End If
        If cevv4 = "447" Then
            dixx4 = "8"
        End If
        If cevv4 = "559" Then
            dixx4 = "9"
        End If
        '-------------
        If cevv5 = "561" Then
            ' The fifth position reuses the second position's table. For example, cevv5 = "847"
            ' gives dixx5 = "8".
            dixx5 = "0"
        End If
        If cevv5 = "573" Then
            dixx5 = "1"
        End If
        If cevv5 = "685" Then
            dixx5 = "2"
        End If
        If cevv5 = "697" Then
            dixx5 = "3"
        End If
        If cevv5 = "609" Then
            dixx5 = "4"
        End If
        If cevv5 = "711" Then
            dixx5 = "5"
        End If
        If cevv5 = "723" Then
            dixx5 = "6"
        End If
        If cevv5 = "735" Then
            dixx5 = "7"
        End If
        If cevv5 = "847" Then
            dixx5 = "8"
        End If
        If cevv5 = "859" Then
            dixx5 = "9"
        End If
        '-------------
        If cevv6 = "861" Then
            ' The sixth position reuses the third position's table, so cevv6 = "135" gives dixx6 =
            ' "7". When this block ends, cevap1 has written each dixx value whose code matched and
            ' left the rest as they were.
            dixx6 = "0"
        End If
        If cevv6 = "973" Then
            dixx6 = "1"
        End If
        If cevv6 = "985" Then
            dixx6 = "2"
        End If
        If cevv6 = "997" Then
            dixx6 = "3"
        End If
        If cevv6 = "009" Then
            dixx6 = "4"
        End If
        If cevv6 = "011" Then
            dixx6 = "5"
        End If
        If cevv6 = "023" Then
            dixx6 = "6"
        End If
        If cevv6 = "135" Then
            dixx6 = "7"
        End If
        If cevv6 = "147" Then
            dixx6 = "8"
        End If
        If cevv6 = "159" Then
            dixx6 = "9"
        End If
    End Sub

    ''' <summary>
    ''' Second scheme. Here each of the six positions has its own table instead of the pairing used
    ''' by cevap1, but the same rules hold: exact string match, every test runs, and an unmatched
    ''' position keeps its old digit. The digit depends on both the method and the position. "261"
    ''' gives "0" in cevap1's first position, but here it appears only in the sixth table, where it
    ''' gives "9".
    ''' </summary>
    Public Sub cevap2()
        ' Example: cevv1 = "823" sets dixx1 = "1", and cevv1 = "022" sets it to "0".
        If cevv1 = "022" Then
            dixx1 = "0"
        End If
        If cevv1 = "823" Then
            dixx1 = "1"
        End If
        If cevv1 = "024" Then
            dixx1 = "2"
        End If
        If cevv1 = "825" Then
            dixx1 = "3"
        End If
        If cevv1 = "036" Then
            dixx1 = "4"
        End If
        If cevv1 = "837" Then
            dixx1 = "5"
        End If
        If cevv1 = "038" Then
            dixx1 = "6"
        End If
        If cevv1 = "839" Then
            dixx1 = "7"
        End If
        If cevv1 = "040" Then
            dixx1 = "8"
        End If
        If cevv1 = "841" Then
            dixx1 = "9"
        End If
        '-------------
        If cevv2 = "042" Then
            ' Some entries recur across positions within this scheme. "042" gives "0" here and
            ' also in the sixth position, and "022" gives "0" in both the first and the fifth
            ' position.
            dixx2 = "0"
        End If
        If cevv2 = "843" Then
            dixx2 = "1"
        End If
        If cevv2 = "054" Then
            dixx2 = "2"
        End If
        If cevv2 = "855" Then
            dixx2 = "3"
        End If
        If cevv2 = "056" Then
            dixx2 = "4"
        End If
        If cevv2 = "857" Then
            dixx2 = "5"
        End If
        If cevv2 = "068" Then
            dixx2 = "6"
        End If
        If cevv2 = "869" Then
            dixx2 = "7"
        End If
        If cevv2 = "060" Then
            dixx2 = "8"
        End If

        If cevv2 = "661" Then
            dixx2 = "9"
        End If
        '----------
        If cevv3 = "072" Then
            dixx3 = "0"
        End If
        If cevv3 = "673" Then
            dixx3 = "1"
        End If
        If cevv3 = "074" Then
            dixx3 = "2"
        End If
        If cevv3 = "675" Then
            dixx3 = "3"
        End If
        If cevv3 = "086" Then
            dixx3 = "4"
        End If
        If cevv3 = "687" Then
            dixx3 = "5"
        End If
        If cevv3 = "088" Then
            dixx3 = "6"
        End If
        If cevv3 = "689" Then
            dixx3 = "7"
        End If
        If cevv3 = "090" Then
            dixx3 = "8"
        End If
        If cevv3 = "691" Then
            dixx3 = "9"
        End If
        '-------
        If cevv4 = "092" Then
            ' For this position, cevv4 = "092" gives "0" and cevv4 = "411" gives "9". Neither code
            ' appears in the first three positions' tables, so it would leave those dixx values
            ' unchanged.
            dixx4 = "0"
        End If
        If cevv4 = "693" Then
            dixx4 = "1"
        End If

        If cevv4 = "004" Then
            dixx4 = "2"
        End If
        If cevv4 = "605" Then
            dixx4 = "3"
        End If

        If cevv4 = "006" Then
            dixx4 = "4"
        End If
        If cevv4 = "607" Then
            dixx4 = "5"
        End If

        If cevv4 = "018" Then
            dixx4 = "6"
        End If
        If cevv4 = "419" Then
            dixx4 = "7"
        End If

        If cevv4 = "010" Then
            dixx4 = "8"
        End If
        If cevv4 = "411" Then
            dixx4 = "9"
        End If
        '--------
        If cevv5 = "022" Then
            ' The same code can give different digits depending on the method. cevv5 = "435" gives
            ' "7" here, while in cevap1 the fifth position has no "435" entry, so that value would
            ' leave dixx5 unchanged there.
            dixx5 = "0"
        End If
        If cevv5 = "423" Then
            dixx5 = "1"
        End If
        If cevv5 = "024" Then
            dixx5 = "2"
        End If
        If cevv5 = "425" Then
            dixx5 = "3"
        End If
        If cevv5 = "036" Then
            dixx5 = "4"
        End If
        If cevv5 = "437" Then
            dixx5 = "5"
        End If
        If cevv5 = "038" Then
            dixx5 = "6"
        End If
        If cevv5 = "435" Then
            dixx5 = "7"
        End If
        If cevv5 = "040" Then
            dixx5 = "8"
        End If
        If cevv5 = "441" Then
            dixx5 = "9"
        End If
        '----------------
        If cevv6 = "042" Then
            ' This is the last block of cevap2. cevv6 = "469" gives "7", and cevv6 = "060" gives
            ' "8".
            dixx6 = "0"
        End If
        If cevv6 = "443" Then
            dixx6 = "1"
        End If
        If cevv6 = "054" Then
            dixx6 = "2"
        End If
        If cevv6 = "455" Then
            dixx6 = "3"
        End If
        If cevv6 = "056" Then
            dixx6 = "4"
        End If
        If cevv6 = "457" Then
            dixx6 = "5"
        End If
        If cevv6 = "068" Then
            dixx6 = "6"
        End If
        If cevv6 = "469" Then
            dixx6 = "7"
        End If
        If cevv6 = "060" Then
            dixx6 = "8"
        End If
        If cevv6 = "261" Then
            dixx6 = "9"
        End If
    End Sub

    ''' <summary>
    ''' Third scheme, with the same matching rules. Its six tables are largely alike across
    ''' positions, so many codes give the same digit wherever they appear. For example, "708" gives
    ''' "6" in every position, and "102" gives "0" in every position. Because cevap1, cevap2 and
    ''' cevap3 all write the same dixx values, the caller must run the scheme that matches how the
    ''' cevv codes were produced.
    ''' </summary>
    Public Sub cevap3()
        If cevv1 = "102" Then
            ' Example: cevv1 = "506" sets dixx1 = "4", and cevv1 = "900" sets it to "8".
            dixx1 = "0"
        End If
        If cevv1 = "202" Then
            dixx1 = "1"
        End If
        If cevv1 = "304" Then
            dixx1 = "2"
        End If
        If cevv1 = "424" Then
            dixx1 = "3"
        End If
        If cevv1 = "506" Then
            dixx1 = "4"
        End If
        If cevv1 = "606" Then
            dixx1 = "5"
        End If
        If cevv1 = "708" Then
            dixx1 = "6"
        End If
        If cevv1 = "808" Then
            dixx1 = "7"
        End If
        If cevv1 = "900" Then
            dixx1 = "8"
        End If
        If cevv1 = "000" Then
            dixx1 = "9"
        End If
        '---------------------
        If cevv2 = "102" Then
            ' In the second position, cevv2 = "404" gives "3" and cevv2 = "000" gives "9". Each is
            ' compared as a string, so "000" matches only three zero characters.
            dixx2 = "0"
        End If
        If cevv2 = "202" Then
            dixx2 = "1"
        End If
        If cevv2 = "304" Then
            dixx2 = "2"
        End If
        If cevv2 = "404" Then
            dixx2 = "3"
        End If
        If cevv2 = "506" Then
            dixx2 = "4"
        End If
        If cevv2 = "606" Then
            dixx2 = "5"
        End If
        If cevv2 = "708" Then
            dixx2 = "6"
        End If
        If cevv2 = "808" Then
            dixx2 = "7"
        End If
        If cevv2 = "900" Then
            dixx2 = "8"
        End If
        If cevv2 = "000" Then
            dixx2 = "9"
        End If
        '---------------
        If cevv3 = "102" Then
            dixx3 = "0"
        End If
        If cevv3 = "202" Then
            dixx3 = "1"
        End If
        If cevv3 = "304" Then
            dixx3 = "2"
        End If
        If cevv3 = "404" Then
            dixx3 = "3"
        End If
        If cevv3 = "506" Then
            dixx3 = "4"
        End If
        If cevv3 = "606" Then
            dixx3 = "5"
        End If
        If cevv3 = "708" Then
            dixx3 = "6"
        End If
        If cevv3 = "808" Then
            dixx3 = "7"
        End If
        If cevv3 = "900" Then
            dixx3 = "8"
        End If
        If cevv3 = "000" Then
            dixx3 = "9"
        End If
        '-------------
        If cevv4 = "102" Then
            ' For the fourth position, cevv4 = "304" gives "2", and cevv4 = "001" gives "9".
            dixx4 = "0"
        End If
        If cevv4 = "202" Then
            dixx4 = "1"
        End If
        If cevv4 = "304" Then
            dixx4 = "2"
        End If
        If cevv4 = "404" Then
            dixx4 = "3"
        End If
        If cevv4 = "506" Then
            dixx4 = "4"
        End If
        If cevv4 = "606" Then
            dixx4 = "5"
        End If
        If cevv4 = "708" Then
            dixx4 = "6"
        End If
        If cevv4 = "808" Then
            dixx4 = "7"
        End If
        If cevv4 = "900" Then
            dixx4 = "8"
        End If
        If cevv4 = "001" Then
            dixx4 = "9"
        End If
        '---------------
        If cevv5 = "102" Then
            dixx5 = "0"
        End If
        If cevv5 = "202" Then
            dixx5 = "1"
        End If
        If cevv5 = "304" Then
            dixx5 = "2"
        End If
        If cevv5 = "404" Then
            dixx5 = "3"
        End If
        If cevv5 = "506" Then
            dixx5 = "4"
        End If
        If cevv5 = "606" Then
            dixx5 = "5"
        End If
        If cevv5 = "708" Then
            dixx5 = "6"
        End If
        If cevv5 = "808" Then
            dixx5 = "7"
        End If
        If cevv5 = "900" Then
            dixx5 = "8"
        End If
        If cevv5 = "000" Then
            dixx5 = "9"
        End If
        '----------------------
        If cevv6 = "102" Then
            ' This is the last block of cevap3. Once it ends, every dixx value whose cevv code
            ' matched one of the entries holds its digit as a string.
            dixx6 = "0"
        End If
        If cevv6 = "202" Then
            dixx6 = "1"
        End If
        If cevv6 = "304" Then
            dixx6 = "2"
        End If
        If cevv6 = "404" Then
            dixx6 = "3"
        End If
        If cevv6 = "506" Then
            dixx6 = "4"
        End If
        If cevv6 = "606" Then
            dixx6 = "5"
        End If
        If cevv6 = "708" Then
            dixx6 = "6"
        End If
        If cevv6 = "808" Then
            dixx6 = "7"
        End If
        If cevv6 = "900" Then
            dixx6 = "8"
        End If
        If cevv6 = "000" Then
            dixx6 = "9"
        End If
    End Sub
#End Region

End Class
