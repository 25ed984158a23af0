' Shows the movement list of one account, filtered by movement type and plate. belirle must run
' first: it sets the code and name labels and the title, restores the saved window bounds and
' column widths from the per-user registry key through lisayaroku, fills both filter combos, then
' calls listeyukle. listeyukle builds a query over tbl_chhrk from those labels and combos and
' hands it to listedoldur. On close, lisayarkaydet writes the bounds and widths back, so it and
' lisayaroku must keep the same value names and the same per-column subkey layout.
Partial Public Class frm_chhardok
    Inherits System.Windows.Forms.Form

    Private Sub btnkapat_Click(sender As System.Object, e As System.EventArgs) Handles btnkapat.Click
        Me.Close()
    End Sub

    Private Sub frm_chhardok_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        lisayarkaydet()
        xmesaj(Me.Text, "Kapatıldı.", False)
    End Sub

    ''' <summary>
    ''' When lbllivarsa shows "1" the user is asked first, and No skips saving entirely. A registry
    ''' failure only shows a message and is not rethrown, so the form still closes.
    ''' </summary>
    Public Sub lisayarkaydet()
        If lbllivarsa.Text = "1" Then
            ans = MsgBox("Liste Ayarını Varsayılan Olarak Değiştirdiniz. Bu Şekilde Kaydedilsin mi ?", vbQuestion + vbYesNo, "Onay")
            If ans = vbNo Then Exit Sub
        End If
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "HC2LSW", Me.Width)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "HC2LHI", Me.Height)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "HC2LLF", Me.Left)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "HC2LTP", Me.Top)
            ' The "01" marker is written before the column loop, so a failure part way through
            ' still leaves it set, and lisayaroku then uses its default of 10 for the missing
            ' columns.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "HC2STS", "01")

            For i As Integer = 0 To lv1.Columns.Count - 1
                ' Each width goes under the HC2STS subkey, named by its column index, so column 3
                ' becomes value "3". Trim is needed because Str puts a leading space before
                ' non-negative numbers.
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text + "\HC2STS", Trim(Str(i)), lv1.Columns(i).Width)
            Next
        Catch ex As Exception
            xmesaj(Me.Text, "Liste Ayarları Kaydedilemedi !", True)
        End Try
    End Sub

    Public Sub lisayaroku()
        Try
            ' The width and height defaults of "50" fail the 200 check below, so on a first run
            ' the designer size is kept. Multiplying by 1 turns the stored value into a number.
            widdd = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "HC2LSW", "50")
            heiii = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "HC2LHI", "50")
            lefff = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "HC2LLF", "10")
            toppp = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "HC2LTP", "10")
            If widdd = "" Then Exit Sub
            ' Saved bounds of 180 by 600 fail this check, and then column widths are not restored
            ' either. Any read or conversion error ends in the empty Catch and leaves the form
            ' unchanged.
            If (widdd) * 1 < 200 Or (heiii) * 1 < 200 Then Exit Sub
            Me.Width = (widdd) * 1
            Me.Height = (heiii) * 1
            Me.Left = (lefff) * 1
            Me.Top = (toppp) * 1

            lsavarmi = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text, "HC2STS", "00")
            ' Column widths are read only when lisayarkaydet has written the "01" marker.
            If lsavarmi = "01" Then
                For i As Integer = 0 To lv1.Columns.Count - 1
                    lv1.Columns(i).Width = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" + MDI1.lb_kullanici.Text + "\HC2STS", Trim(Str(i)), "10")
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frm_chhardok_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Both controls start hidden each time the form loads.
        cmmyonetici.Visible = False
        Groupitrans.Visible = False
    End Sub

    Sub belirle(ByVal kod_ As String, ByVal ad_ As String)
        lblkod.Text = kod_
        lblad.Text = ad_
        Me.Text = lblad.Text & " Hareket Dökümü"
        ' Sizes are restored before the combos and the list are filled.
        lisayaroku()
        cmbhartur.Items.Clear()
        cmbhartur.Items.Add("Tüm Hareketler")
        cmbhartur.Items.Add("Tüm Fişler")
        cmbhartur.Items.Add("Borç Fişi")
        cmbhartur.Items.Add("Nakit Tahsilat")
        cmbhartur.Items.Add("Nakit Ödeme")
        cmbhartur.Items.Add("V.Banka Havalesi")
        cmbhartur.Items.Add("V.Çekle Tahsilat")
        cmbhartur.Items.Add("Krd.Krt.tahsilat")
        cmbhartur.Items.Add("Satış Faturası")
        cmbhartur.Items.Add("H.Alış Faturası")
        cmbhartur.Items.Add("Bnk.Havale")
        cmbhartur.Items.Add("Çekle Ödeme")
        cmbhartur.Items.Add("Çekle Ödeme (C)")
        cmbhartur.Items.Add("E.Alış Faturası")
        cmbhartur.Items.Add("E.İade Faturası")
        cmbhartur.Items.Add("A.Alış Faturası")
        cmbhartur.Items.Add("Mahsup İşlemi")
        cmbhartur.Items.Add("Çekle Tahsilat")
        cmbhartur.Items.Add("Karşılıksız Çek")
        cmbhartur.Items.Add("Mutabakat")
        cmbhartur.Items.Add("Vade Farkı")
        cmbhartur.Items.Add("İskonto")
        cmbhartur.Items.Add("Alacak Fişi")
        cmbhartur.Items.Add("E.Borç Fişi")
        cmbhartur.Items.Add("E.Alacak Fişi")
        cmbhartur.Items.Add("Emt.Hareket Fişi")
        cmbhartur.Items.Add("Akr.Hareket Fişi")
        cmbhartur.Items.Add("Bnk.EFT")
        cmbhartur.Items.Add("Satış Faturası (F)")
        cmbhartur.Items.Add("Çek İptali")
        ' Index 0 means no type filter, and listeyukle tests it by index. Every other item's text
        ' is matched literally against islemtur.
        cmbhartur.SelectedIndex = 0


        cmbkart1.Items.Clear()
        cmb_yuklechkmst(Me.cmbkart1)
        cmbplaka.Items.Clear()
        ' This entry is added before the plates load, so it sits first and matches the text test
        ' in listeyukle.
        cmbplaka.Items.Add("Tüm Plakalar")
        cmb_yuklechplakaTS(cmbplaka, lblkod.Text)
        Application.DoEvents()

        listeyukle()
    End Sub


    Sub listeyukle()
        Try
            ' There are four query shapes. For example, "Tüm Plakalar" with "Nakit Ödeme" selected
            ' filters on ch_kod and islemtur only. All four sort by tarih.
            If cmbplaka.Text = "Tüm Plakalar" Then
                If cmbhartur.SelectedIndex = 0 Then
                    sqlex = "Select * From tbl_chhrk where ch_kod ='" & sqlmetin(lblkod.Text) & "' order by tarih"
                Else
                    sqlex = "Select * From tbl_chhrk where ch_kod ='" & sqlmetin(lblkod.Text) & "' and islemtur ='" & sqlmetin(cmbhartur.Text) & "' order by tarih"
                End If
            Else
                If cmbhartur.SelectedIndex = 0 Then
                    sqlex = "Select * From tbl_chhrk where ch_kod ='" & sqlmetin(lblkod.Text) & "' and ch_plaka ='" & sqlmetin(cmbplaka.Text) & "'  order by tarih"
                Else
                    sqlex = "Select * From tbl_chhrk where ch_kod ='" & sqlmetin(lblkod.Text) & "' and ch_plaka ='" & sqlmetin(cmbplaka.Text) & "' and islemtur ='" & sqlmetin(cmbhartur.Text) & "' order by tarih"
                End If
            End If
            ' Any error while building or loading the list shows a message.
            listedoldur(False, sqlex)

        Catch ex As Exception
            xmesaj(Me.Text, "Hareket Listesi Yüklenemedi !", True)
        End Try
    End Sub

    Private Function sqlmetin(ByVal metin As String) As String
        ' Doubles every single quote so the value stays inside its SQL string literal, turning
        ' O'Neil into O''Neil.
        Return Replace(metin, "'", "''")
    End Function

End Class
