Imports InposExt.Net
Imports System.Globalization.CultureInfo
Imports System.Data.SqlServerCe
Partial Public Class frm_chliste
    Inherits System.Windows.Forms.Form

#Region "EXTRE2"
    Private Sub StandartListeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles StandartListeToolStripMenuItem.Click

        If lv1.Items.Count = 0 Then Exit Sub

        Call lis_siliver("rpr_chhrk")

        ' Yes runs yazhazirla1 and No runs yazhazirla2, and either must finish before rpr_DEM02
        ' reads the rows.
        ans = MsgBox("Bakiyesiz (0 Bakiye) Hesaplar Rapora Dahil Edilsin mi ?", _
         MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
        If ans = vbYes Then
            Call yazhazirla1()

        Else

            Call yazhazirla2()

        End If

        frm_report2.Show()
        frm_report2.rpr_DEM02("EXTRE2.XML", "chk_tarbak1", "0")


    End Sub


    Private Sub cmmseckasms_Click(sender As System.Object, e As System.EventArgs) Handles cmmseckasms.Click

        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        ' kaysecildimi sets mm to 1 only when a row is selected, because SelectedItems(0) throws
        ' on an empty selection and the catch leaves 0.
        Call kaysecildimi()
        If mm = 0 Then
            Call xmesaj(Me.Text, "Kayıt Seçiniz !", False)
        Else
            frm_smsyeni.Show()

            frm_smsyeni.tekmesaj(lv1.SelectedItems(0).SubItems(13).Text)


        End If

    End Sub


    Sub kaysecildimi()
        Try

            kk = lv1.SelectedItems(0).Text
            mm = 1


        Catch ex As Exception
            mm = 0

        End Try


    End Sub

    Private Sub cmmsonodmee_Click(sender As System.Object, e As System.EventArgs) Handles cmmsonodmee.Click

        If lv1.Items.Count = 0 Then Exit Sub
        Call lis_siliver("rpr_chhrk")

        Application.DoEvents()
        Call sonodetarihaltarih()

        frm_report2.Show()
        frm_report2.rpr_DEM02("EXTRE2.XML", "chk_tarbak4", "0")
    End Sub

    Sub sonodetarihaltarih()
        Dim i As Integer
        MDI1.PrgBar.Maximum = lv1.Items.Count
        For i = 0 To lv1.Items.Count - 1

            MDI1.PrgBar.Value = i
            With lv1.Items(i)
                ' Column 9 changes only when the lookup returns a non-empty value other than
                ' 01.01.2000, so otherwise the row keeps its old date.
                Gelen_belgeid = get_chsonodemetarih(.SubItems(2).Text)

                If Gelen_belgeid <> "" Then
                    If Gelen_belgeid <> "01.01.2000" Then
                        .SubItems(9).Text = Gelen_belgeid
                    End If
                End If
            End With

        Next
        MsgBox("Ön Yükleme Başarılı..")
        Call yazhazirla4()

    End Sub


#End Region

#Region "Ön Yükleme"

    Sub yazhazirla4()
        Dim i As Integer
        MDI1.PrgBar.Maximum = lv1.Items.Count

        For i = 0 To lv1.Items.Count - 1

            MDI1.PrgBar.Value = i

            With lv1.Items(i)

                ' Multiplying by 1 forces a numeric conversion of column 8, so rows whose value is
                ' zero skip to salla.
                If .SubItems(8).Text * 1 = 0 Then GoTo salla

                ' The argument built from Now.Month joins the month and row index, so month 3 and
                ' row 12 give 312.
                Call save_rprchhrk(.SubItems(2).Text, .SubItems(4).Text, .SubItems(9).Text, .Text, _
                .SubItems(4).Text, .SubItems(11).Text, .SubItems(10).Text, _
                .SubItems(8).Text, "-", .SubItems(12).Text, "-", _
                "0", "0", .SubItems(9).Text, "0", "0", "0", "0", "0", "-", Now.Month.ToString & Trim(Str(i)), "-", "0", "0", "-", "0", "0")

salla:
            End With

        Next
    End Sub
#End Region

End Class
