Partial Public Class frm_lisans1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns each of the six three-character codes cevv1 to cevv6 into one digit in dixx1 to dixx6.
    ''' Each position has its own table of ten exact string matches, so leading zeros count. A code
    ''' matching no entry leaves that digit field unchanged, because nothing here resets it.
    ''' </summary>
    Sub cevap4()
        If cevv1 = "162" Then dixx1 = "0"
        If cevv1 = "272" Then dixx1 = "1"
        If cevv1 = "382" Then dixx1 = "2"
        If cevv1 = "494" Then dixx1 = "3"
        If cevv1 = "504" Then dixx1 = "4"
        If cevv1 = "614" Then dixx1 = "5"
        If cevv1 = "726" Then dixx1 = "6"
        If cevv1 = "836" Then dixx1 = "7"
        If cevv1 = "946" Then dixx1 = "8"
        If cevv1 = "056" Then dixx1 = "9"
        If cevv2 = "166" Then dixx2 = "0"
        If cevv2 = "276" Then dixx2 = "1"
        If cevv2 = "386" Then dixx2 = "2"
        If cevv2 = "498" Then dixx2 = "3"
        If cevv2 = "508" Then dixx2 = "4"
        If cevv2 = "618" Then dixx2 = "5"
        If cevv2 = "728" Then dixx2 = "6"
        If cevv2 = "838" Then dixx2 = "7"
        If cevv2 = "948" Then dixx2 = "8"
        If cevv2 = "058" Then dixx2 = "9"
        If cevv3 = "160" Then dixx3 = "0"
        If cevv3 = "270" Then dixx3 = "1"
        If cevv3 = "380" Then dixx3 = "2"
        If cevv3 = "490" Then dixx3 = "3"
        If cevv3 = "500" Then dixx3 = "4"
        If cevv3 = "610" Then dixx3 = "5"
        If cevv3 = "720" Then dixx3 = "6"
        If cevv3 = "832" Then dixx3 = "7"
        If cevv3 = "942" Then dixx3 = "8"
        If cevv3 = "052" Then dixx3 = "9"
        If cevv4 = "162" Then dixx4 = "0"
        If cevv4 = "272" Then dixx4 = "1"
        If cevv4 = "382" Then dixx4 = "2"
        If cevv4 = "492" Then dixx4 = "3"
        If cevv4 = "502" Then dixx4 = "4"
        If cevv4 = "612" Then dixx4 = "5"
        If cevv4 = "722" Then dixx4 = "6"
        If cevv4 = "834" Then dixx4 = "7"
        If cevv4 = "944" Then dixx4 = "8"
        If cevv4 = "054" Then dixx4 = "9"
        If cevv5 = "164" Then dixx5 = "0"
        If cevv5 = "274" Then dixx5 = "1"
        If cevv5 = "384" Then dixx5 = "2"
        If cevv5 = "494" Then dixx5 = "3"
        If cevv5 = "504" Then dixx5 = "4"
        If cevv5 = "616" Then dixx5 = "5"
        If cevv5 = "726" Then dixx5 = "6"
        If cevv5 = "836" Then dixx5 = "7"
        If cevv5 = "946" Then dixx5 = "8"
        If cevv5 = "056" Then dixx5 = "9"
        If cevv6 = "166" Then dixx6 = "0"
        If cevv6 = "276" Then dixx6 = "1"
        If cevv6 = "388" Then dixx6 = "2"
        If cevv6 = "498" Then dixx6 = "3"
        If cevv6 = "508" Then dixx6 = "4"
        If cevv6 = "618" Then dixx6 = "5"
        If cevv6 = "728" Then dixx6 = "6"
        If cevv6 = "838" Then dixx6 = "7"
        If cevv6 = "948" Then dixx6 = "8"
        If cevv6 = "050" Then dixx6 = "9"

    End Sub

    Private Sub btndogrula_Click(sender As System.Object, e As System.EventArgs) Handles btndogrula.Click
        ' Trimming first keeps surrounding spaces out of the 24-character length check and out of
        ' the later parsing.
        txtaticevap.Text = Trim(txtaticevap.Text)
        ' Multiplying by 1 makes the failure counter compare as a number. Each rejected answer
        ' adds one, so after four failures a count of 4 fails this test on the next click and the
        ' form closes.
        If yanlisgiris * 1 > 3 Then
            MsgBox("Çok Yanlış Fazla Deneme !", 48)
            Me.Close()
        End If
        If Len(txtaticevap.Text) < 24 Then
            MsgBox("Geçersiz Cevap !", 48)
        Else
            ' The six digits below are read only after gelenverianaliz has run on the entered
            ' answer.
            gelenverianaliz()
            ' The six digit strings are joined in order, so digits 1, 2, 3, 4, 5, 6 give "123456".
            ' A result of "000000" is treated as a failed decode.
            cozulendiskno = dixx1 + dixx2 + dixx3 + dixx4 + dixx5 + dixx6
            ' Takes the last four characters of the shown firm id and keeps characters 2 to 4. For
            ' "X123" that gives "1", "2" and "3". These are then compared with farid2 to farid4.
            afirmaidsag3 = Microsoft.VisualBasic.Strings.Right(lblfirmaid.Text, 4)
            firid2 = Mid(afirmaidsag3, 2, 1)
            firid3 = Mid(afirmaidsag3, 3, 1)
            firid4 = Mid(afirmaidsag3, 4, 1)

            If cozulendiskno = "000000" Then
                yanlisgiris = yanlisgiris + 1
                MsgBox("Geçersiz Cevap !", 48)
            Else
                ' All three characters must match. One mismatch counts as a wrong entry.
                If firid2 = farid2 And firid3 = farid3 And firid4 = farid4 Then
                    dogrulamatamam()
                Else
                    yanlisgiris = yanlisgiris + 1
                    MsgBox("Geçersiz Cevap !", 48)
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Locks the form's controls so verification cannot run twice. It encrypts the user and firm
    ''' names, each with its own key string. When the first type entry is selected, it deletes the
    ''' matching record before saving the new one.
    ''' </summary>
    Sub dogrulamatamam()
        btndogrula.Enabled = False
        GroupBox1.Enabled = False
        couser = My.User.Name
        cofirma = cmbfirma.Text
        xouser = AES_Encrypt(couser, "b@")
        xofirma = AES_Encrypt(cofirma, "a@")

        If cmbtur.SelectedIndex = 0 Then
            delete_subelisansli(xofirma, xouser)
        End If

        GroupBox2.Enabled = False
        eklesube_lisansli(xofirma, xouser)
        MsgBox("Doğrulama Başarılı !", 64)

    End Sub

    ''' <summary>
    ''' The checkbox states are passed as "True" or "False" text. The second field is that text
    ''' followed by the sidolustur() result, and the disk label is stored encrypted.
    ''' </summary>
    Sub eklesube_lisansli(ByVal firmaa_ As String, ByVal kullanici_ As String)
        save_subelisansi(chkmrk.Checked.ToString, chkvos.Checked.ToString & sidolustur(), firmaa_, chkprp.Checked.ToString, kullanici_, AES_Encrypt(Labeldisk.Text, "c@"))
    End Sub

    Private Sub cmbtur_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbtur.SelectedIndexChanged

    End Sub
End Class
