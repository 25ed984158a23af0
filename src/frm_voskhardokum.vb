''' <summary>
''' Lists one card's movements from tbl_vosislem in a ListView, with a status filter, running
''' totals, Excel export, printing and a password-guarded delete. A caller fills the form through
''' belirle, which sets the header labels, restores the saved window and column layout from the
''' registry, fills the status combo and loads the list. listeyukle puts the query text into the
''' shared sqlex, and listedoldur runs it with the card number label and the combo text. Every load
''' ends the list with a blank row and a totals row, so export, print and delete treat the last two
''' items, or a count under 3, as having no data.
''' </summary>
Public Class frm_voskhardokum

    Private ingCount As Integer
    Private listborc, listalacak, BORCtop, ALACtop, secislemturu As String

    Private Sub frm_voskhardokum_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The layout is saved before the closing message so that the size and column widths of the
        ' closing form are the ones written.
        lisayarkaydet()
        xmesaj(Me.Text, "Kapatıldı.", False)

    End Sub

    Private Sub frm_voskhardokum_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Entry point for a caller. The layout is restored before the list is filled, and
    ''' SelectedIndex 0 makes the first load unfiltered.
    ''' </summary>
    Public Sub belirle(ByVal chkod_ As String, ByVal kartno_ As String, ByVal chad_ As String)

        lblkod.Text = chkod_
        lblkartno.Text = kartno_
        lblchad.Text = chad_
        Me.Text = kartno_ & " Hareket Dökümü"
        lisayaroku()

        cmbhartur.Items.Clear()
        cmbhartur.Items.Add("Tüm Hareketler")
        cmbhartur.Items.Add("Bekleyen")
        cmbhartur.Items.Add("VRD Aktarılan")
        cmbhartur.Items.Add("Entegrasyon")
        cmbhartur.SelectedIndex = 0

        listeyukle()
    End Sub

    ''' <summary>
    ''' The window size and position are written on every close. The only time nothing is saved is
    ''' when the columns were widened through cmmayarvarsa and the user answers No.
    ''' </summary>
    Public Sub lisayarkaydet()
        If lbllivarsa.Text = "1" Then
            ans = MsgBox("Liste Ayarını Varsayılan Olarak Değiştirdiniz. Bu Şekilde Kaydedilsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
            ' On No nothing is saved and the previous values stay in
            ' place.
            If ans = vbNo Then
                GoTo dongusonu
            End If
        End If

        Try
            ' Values go under a key named after the logged-in user in MDI1, so each user keeps a
            ' separate layout.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "R5LSW", Me.Width)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "R5LHI", Me.Height)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "R5LLF", Me.Left)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "R5LTP", Me.Top)
            ' R5STS = "01" is the flag lisayaroku checks before it reads any column widths back.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "R5STS", "01")
            For i As Integer = 0 To lv1.Columns.Count - 1
                ' Widths go in a subkey with value names "0", "1" and so on. Str puts a leading
                ' space before a positive number, and Trim removes it so the names match the ones
                ' read later.
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text & "\" & "R5STS", Trim(Str(i)), lv1.Columns(i).Width)
            Next
        Catch ex As Exception
            xmesaj(Me.Text, "Liste Ayarları Kaydedilemedi !", True)
        End Try
dongusonu:
    End Sub

    ''' <summary>
    ''' Any registry or conversion error is swallowed, and the form keeps its designer layout.
    ''' </summary>
    Public Sub lisayaroku()
        Try
            ' The defaults apply when nothing has been saved. A missing width gives "50", which
            ' fails the 200 check below and leaves the form as designed.
            widdd = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "R5LSW", "50")
            heiii = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "R5LHI", "50")
            lefff = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "R5LLF", "10")
            toppp = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "R5LTP", "10")

            If widdd = "" Then Exit Sub
            ' Multiplying by 1 forces a numeric conversion. A saved width or height under 200
            ' skips the restore, so a collapsed window is never brought back.
            If widdd * 1 < 200 Or heiii * 1 < 200 Then Exit Sub

            Me.Width = CType(widdd * 1, Integer)
            Me.Height = CType(heiii * 1, Integer)
            Me.Left = lefff * 1
            Me.Top = toppp * 1

            ' Column widths are read only after the "01" flag from lisayarkaydet. Otherwise the
            ' designer widths stay.
            lsavarmi = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "R5STS", "00")

            If lsavarmi = "01" Then
                For i As Integer = 0 To lv1.Columns.Count - 1
                    lv1.Columns(i).Width = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text & "\" & "R5STS", Trim(Str(i)), "10")
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Index 0 ("Tüm Hareketler") lists every movement of the card. Any other entry filters on
    ''' durum equal to the combo text, for example durum = 'Bekleyen'.
    ''' </summary>
    Public Sub listeyukle()
        If cmbhartur.SelectedIndex = 0 Then

            sqlex = "Select * From tbl_vosislem where kartno =@kartno order by tarih"
        Else
            sqlex = "Select * From tbl_vosislem where kartno =@kartno and durum =@durum order by tarih"
        End If

        listedoldur()

    End Sub

    ''' <summary>
    ''' ingCount holds the index of the row being built, so the SubItems calls always reach the
    ''' newest item. The totals restart at "0" on each load.
    ''' </summary>
    Public Sub listedoldur()
        lv1.Items.Clear()
        ingCount = 0
        BORCtop = "0"
        ALACtop = "0"
        Try
            cmd2 = New SqlClient.SqlCommand(sqlex, conS)
            cmd2.Parameters.AddWithValue("@kartno", lblkartno.Text)
            ' @durum is added for both queries. The unfiltered query just doesn't refer to it.
            cmd2.Parameters.AddWithValue("@durum", cmbhartur.Text)
            dread2 = cmd2.ExecuteReader

            While dread2.Read
                lv1.Items.Add(dread2("ch_kod").ToString, 0)
                lv1.Items(ingCount).SubItems.Add(dread2("plaka").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("kullanici").ToString)
                ' The date text is cut to its first 16 characters; a shorter value is shown whole.
                lv1.Items(ingCount).SubItems.Add(Strings.Left(dread2("tarih").ToString, 16))
                lv1.Items(ingCount).SubItems.Add(dread2("fisno").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("personel").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("aciklama").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("odeme").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("stokkod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("stokad").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("miktar").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("bfiyat").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("tutar").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(dread2("terminal").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("durum").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("sahip").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("aktkm").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("tahsilat").ToString, "2", True))

                ' The totals are kept as strings and added up on every row; a null amount counts as 0.
                ' For example, tutar values 100 and 50 give a BORCtop of 150.
                BORCtop = BORCtop * 1 + tutarvey(dread2("tutar")) * 1
                ALACtop = ALACtop * 1 + tutarvey(dread2("tahsilat")) * 1

                ' A row with a positive tutar is tinted light cyan, so debit rows stand out from
                ' rows that are only tahsilat.
                If tutarvey(dread2("tutar")) * 1 > 0 Then
                    lv1.Items(ingCount).BackColor = Color.LightCyan

                End If

                ingCount = ingCount + 1
            End While

            dread2.Close()
            cmd2.Dispose()

        Catch ex As Exception
            dread2.Close()
            cmd2.Dispose()
            ' If the read fails partway through a row, that row has already been added, but
            ' ingCount has not yet moved past it. Removing the item at ingCount drops the
            ' half-filled row.
            If lv1.Items.Count > ingCount Then lv1.Items.RemoveAt(ingCount)
            xmesaj(Me.Text, "Liste Tam Yüklenemedi !", True)
        End Try

        ' The count is taken before the two trailing rows are added, so it shows only the data
        ' rows.
        tlli_mesaj.Text = lv1.Items.Count & " Kayıt Listelendi.."
        ' Two rows are added: a blank one at index ingCount and the totals row at ingCount + 1.
        lv1.Items.Add("")
        lv1.Items.Add("")
        lv1.Items(ingCount + 1).SubItems.Add("")
        lv1.Items(ingCount + 1).SubItems.Add("")
        lv1.Items(ingCount + 1).SubItems.Add("")
        lv1.Items(ingCount + 1).SubItems.Add("")
        lv1.Items(ingCount + 1).SubItems.Add("")
        ' This is subitem 6, so the label lands under the aciklama column.
        lv1.Items(ingCount + 1).SubItems.Add("Liste Toplamları")
        lv1.Items(ingCount + 1).SubItems.Add("")
        lv1.Items(ingCount + 1).SubItems.Add("")
        lv1.Items(ingCount + 1).SubItems.Add("")
        lv1.Items(ingCount + 1).SubItems.Add("")
        lv1.Items(ingCount + 1).SubItems.Add("")
        ' This is subitem 12, the tutar column. The label text is subitem 6 and blanks fill 7 to
        ' 11.
        lv1.Items(ingCount + 1).SubItems.Add(paraformat(BORCtop, "2", True))
        lv1.Items(ingCount + 1).SubItems.Add("")
        lv1.Items(ingCount + 1).SubItems.Add("")
        lv1.Items(ingCount + 1).SubItems.Add("")
        lv1.Items(ingCount + 1).SubItems.Add("")
        ' This is subitem 17, the tahsilat column, after blanks for subitems 13 to 16.
        lv1.Items(ingCount + 1).SubItems.Add(paraformat(ALACtop, "2", True))


    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        Me.Close()
    End Sub

    Private Sub lv1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lv1.KeyPress
        ' Escape in the list closes the form, and that runs the layout save in FormClosed.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Escape) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub btnfiltre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfiltre.Click
        listeyukle()
    End Sub

    Private Sub cmmayarvarsa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmayarvarsa.Click
        ' Widening works only once per session. After it, lbllivarsa = "1" makes the close ask
        ' whether to keep the new layout.
        If lbllivarsa.Text = "1" Then
            Exit Sub
        End If

        For i As Integer = 0 To lv1.Columns.Count - 1

            ' Each column grows by 60 pixels. With 18 columns, the list gets 1080 pixels wider.
            lv1.Columns(i).Width = lv1.Columns(i).Width + 60

        Next

        lbllivarsa.Text = "1"
    End Sub

    Private Sub cmmexcell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmexcell.Click
        aktarxls(Me.lv1)

    End Sub

    ''' <summary>
    ''' Excel is started by late binding through COM, so the Excel calls are resolved at run time.
    ''' </summary>
    Public Sub aktarxls(ByVal listview As ListView)

        Dim musteriad As String
        Dim satirsayisi As Long
        Dim stunsayisi As Integer
        Dim exapp As Object

        musteriad = "Orion Petworks 6"
        ' Subtracting 2 leaves out the blank row and the totals row that listedoldur adds. With 10
        ' items, 8 data rows are exported.
        satirsayisi = listview.Items.Count - 2
        stunsayisi = listview.Columns.Count


        'Bir Excel AppicationObject'i oluşturuyor.
        exapp = CreateObject("Excel.Application")
        exapp.Workbooks.Add()

        'Oluşturduğumuz exapp kullanarak sayfaları ekle
        Dim exsheet As Object

        exsheet = exapp.ActiveWorkbook.Sheets(1)

        'Excel dosyasını göster
        exapp.Visible = True

        Dim x As Integer

        'müşteri ismi
        exsheet.Cells(1, 1).Value = musteriad
        ' Row 1 holds a fixed caption and the form title, and row 2 holds the column headers, so
        ' data starts on row 3.
        exsheet.Cells(1, 2).Value = Me.Text

        'stun basliklari

        For i As Integer = 1 To stunsayisi
            exsheet.Cells(2, i).Value = listview.Columns(i - 1).Text
        Next

        With listview

            For i As Integer = 1 To satirsayisi

                'stun1 de id baglandi
                exsheet.Cells(i + 2, 1).Value = listview.Items(i - 1).Text

                'sayfada satirlar donecek
                For j As Long = 1 To stunsayisi

                    ' Subitem 0 is the item's own text, so column 1 is written again with the same
                    ' value the line above wrote.
                    x = CType(j - 1, Integer)
                    'sayfada stunlar donecek

                    exsheet.Cells(i + 2, j).Value = listview.Items(i - 1).SubItems(x).Text

                Next j
            Next
        End With

        xmesaj(Me.Text, "Excell'e Aktarım Başarılı !", True)


        'excellemek bitti

    End Sub

    Private Sub btnyazdir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyazdir.Click
        yazdirdokum()
    End Sub

    Public Sub yazdirdokum()
        ' Fewer than 3 items means only the blank and totals rows exist, so there is nothing to
        ' print.
        If lv1.Items.Count * 1 < 3 Then
            Exit Sub
        End If

        frm_report2.Show()
        ' The report is shown first and then given the card name and number.
        frm_report2.extreVOSkart(lblchad.Text, lblkartno.Text)
    End Sub

    Private Sub cmmyazdir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmyazdir.Click
        yazdirdokum()
    End Sub

    Private Sub cmmsecsil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmsecsil.Click
        If lv1.Items.Count * 1 < 3 Then
            Exit Sub
        End If

        Try
            ' Subitem 14 is the durum column. With no row selected, SelectedItems(0) throws and
            ' the "*" marker stops the delete.
            secislemturu = lv1.SelectedItems(0).SubItems(14).Text
        Catch ex As Exception
            secislemturu = "*"
        End Try

        If secislemturu = "*" Then
            Exit Sub
        End If

        If Dialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            strnumber = Dialog1.txtsifre.Text
        Else
            strnumber = ""
        End If
        Dialog1.Dispose()
        ' The password typed in Dialog1 must match the one held on MDI1. Cancelling the dialog
        ' gives an empty string, which is compared the same way.
        If strnumber <> MDI1.lblyetsifre.Text Then
            MsgBox("Geçersiz Yetki Şifresi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        ans = MsgBox("Seçili " & (secislemturu) & " Hareketi Silinsin mi ? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
        If ans = vbNo Then
            Exit Sub
        End If

        ' Only movements whose durum is "Bekleyen" get past this check. Any other status shows a
        ' message and stops.
        If secislemturu = "Bekleyen" Then

        Else
            MsgBox(secislemturu & " Bu Bölümden Silinemez !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If


    End Sub

End Class
