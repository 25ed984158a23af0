' Lists the movement rows of tbl_pchhrk for one code in the current branch, adds a running balance
' (debit minus credit) and finishes with a totals row. belirle is the entry point, because the
' Load handler is empty. It sets the code and name labels, restores the saved window and column
' layout, fills the movement-type filter and loads the list. listeyukle puts the query text in the
' shared sqlex field and listedoldur runs it, so listedoldur must always follow listeyukle.
' Printing, the Excel export and deletion all read back from lv1 and depend on the two rows
' listedoldur appends at the end.
Imports System.Data.SqlClient
Public Class frm_pchdokum
    ''' <summary>
    ''' Index of the next data row in lv1. After listedoldur it equals the number of data rows,
    ''' which places the spacer row at ingCount and the totals row at ingCount + 1.
    ''' </summary>
    Dim ingCount As Integer
    ''' <summary>
    ''' The balance and the two totals are kept as strings and turned into numbers with "* 1" each
    ''' time they are used.
    ''' </summary>
    Dim arabakiye As String
    Dim BORCtop As String
    Dim ALACtop As String
    Dim listborc As String
    Dim listalacaki As String
    ''' <summary>
    ''' Movement type of the selected row, taken from subitem 9 (islemtur). It is set to "*" when no
    ''' usable row is selected.
    ''' </summary>
    Dim secislemturu As String
    Dim listalacak As String

    Private Sub frm_pchdokum_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        lisayarkaydet()
        xmesaj(Me.Text, "Kapatıldı.", False)
    End Sub

    Private Sub frm_pchdokum_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Must be called before the form shows data. lisayaroku runs before the filter is filled so
    ''' that the saved column widths are applied before the first load, and setting index 0 makes
    ''' the first load show all movement types.
    ''' </summary>
    Sub belirle(ByVal kod_ As String, ByVal ad_ As String)
        lblkod.Text = kod_
        lblad.Text = ad_
        Me.Text = lblad.Text & " Hareket Dökümü"
        lisayaroku()
        cmbhartur.Items.Clear()
        cmbhartur.Items.Add("Tüm Hareketler")
        cmbhartur.Items.Add("Puan Kazanma")
        cmbhartur.Items.Add("Puan Kullanma")
        cmbhartur.SelectedIndex = 0
        listeyukle()
    End Sub
    ''' <summary>
    ''' Saves the form bounds, an "01" marker and each column width under a per-user key, so
    ''' lisayaroku can restore them. The question is only asked after cmmayarvarsa has widened the
    ''' columns.
    ''' </summary>
    Sub lisayarkaydet()
        If lbllivarsa.Text = "1" Then
            ans = MsgBox("Liste Ayarını Varsayılan Olarak Değiştirdiniz. Bu Şekilde Kaydedilsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
            ' Answering No skips saving the whole layout, not just the widened
            ' columns.
            If ans = vbNo Then
                Exit Sub
            End If
        End If
        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "Y3LSW", Me.Width)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "Y3LHI", Me.Height)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "Y3LLF", Me.Left)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "Y3LTP", Me.Top)
            ' lisayaroku restores column widths only when this marker reads "01".
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "Y3STS", "01")
            Dim i As Integer
            For i = 0 To lv1.Columns.Count - 1
                ' Column widths go under the Y3STS subkey, named by index. Str(3) gives " 3", so
                ' Trim is needed to get the name "3".
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text & "\Y3STS", Trim(Str(i)), lv1.Columns(i).Width)
            Next
        Catch ex As Exception
            xmesaj(Me.Text, "Liste Ayarları Kaydedilemedi !", True)
        End Try
    End Sub
    ''' <summary>
    ''' Restores what lisayarkaydet saved. The defaults of "50" for a missing value fall below the
    ''' 200 minimum, so a user with no saved layout keeps the designer size and columns. Any
    ''' registry or conversion error is ignored silently.
    ''' </summary>
    Sub lisayaroku()
        Try
            widdd = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "Y3LSW", "50")
            heiii = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "Y3LHI", "50")
            lefff = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "Y3LLF", "10")
            toppp = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "Y3LTP", "10")
            If widdd = "" Then Exit Sub
            ' A width or height under 200 (for example a stored height of 150) exits early. In
            ' that case the saved column widths are skipped as well, not just the form bounds.
            If widdd * 1 < 200 Or heiii * 1 < 200 Then Exit Sub
            Me.Width = widdd * 1
            Me.Height = heiii * 1
            Me.Left = lefff * 1
            Me.Top = toppp * 1
            lsavarmi = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text, "Y3STS", "00")
            If lsavarmi = "01" Then
                Dim i As Integer
                For i = 0 To lv1.Columns.Count - 1
                    lv1.Columns(i).Width = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Ati_IXVOZA\" & MDI1.lb_kullanici.Text & "\Y3STS", Trim(Str(i)), "10")
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub
    Sub listeyukle()
        ' Index 0 ("Tüm Hareketler") gives no type filter. Any other choice matches islemtur
        ' against the combo's text, for example "Puan Kazanma". The branch id is built into the
        ' text, and the code and type are passed as parameters.
        If cmbhartur.SelectedIndex = 0 Then
            sqlex = "Select * From tbl_pchhrk where pch_kod =@pch_kod and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by tarih"
        Else
            sqlex = "Select * From tbl_pchhrk where pch_kod =@pch_kod and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and islemtur =@islemtur order by tarih"
        End If
        listedoldur()
    End Sub
    ''' <summary>
    ''' Rebuilds lv1 from sqlex and resets the totals first, so repeated filtering never adds to old
    ''' sums.
    ''' </summary>
    Sub listedoldur()
        lv1.Items.Clear()
        ingCount = 0
        arabakiye = "0"
        BORCtop = "0"
        ALACtop = "0"
        Try
            cmd2 = New SqlClient.SqlCommand(sqlex, conS)
            cmd2.Parameters.AddWithValue("@pch_kod", lblkod.Text)
            ' This parameter is added even when the query has no @islemtur.
            cmd2.Parameters.AddWithValue("@islemtur", cmbhartur.Text)
            dread2 = cmd2.ExecuteReader
            While dread2.Read
                listborc = "0"
                listalacak = "0"
                lv1.Items.Add(dread2("pch_kod").ToString, 0)
                lv1.Items(ingCount).SubItems.Add(dread2("kartno").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("kullanici").ToString)
                ' Sixteen characters are kept; a shorter date string is shown whole.
                lv1.Items(ingCount).SubItems.Add(Strings.Left(dread2("tarih").ToString, 16))
                lv1.Items(ingCount).SubItems.Add(dread2("belgeno").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("aciklama").ToString)
                ' A null amount counts as 0.
                listborc = tutarvey(dread2("borc"))
                listalacak = tutarvey(dread2("alacak"))
                BORCtop = BORCtop * 1 + listborc * 1
                ALACtop = ALACtop * 1 + listalacak * 1
                ' The running balance follows each row. For example, borc 100 and alacak 40 give
                ' 60; a next row with alacak 80 gives totals of 100 and 120 and a balance of -20.
                arabakiye = BORCtop * 1 - ALACtop * 1
                lv1.Items(ingCount).SubItems.Add(paraformat(listborc, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(listalacak, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(arabakiye, "2", False))
                lv1.Items(ingCount).SubItems.Add(dread2("islemtur").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("stkod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("stkad").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("miktar").ToString, "2", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("birimfiyat").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("tutar").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(dread2("sahip").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("prm_no").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("prom_ad").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("plaka").ToString)
                ' Rows with a positive debit are shaded so they can be told apart.
                If listborc * 1 > 0 Then lv1.Items(ingCount).BackColor = Color.LightCyan
                ingCount = ingCount + 1
            End While
            dread2.Close() : cmd2.Dispose()
        Catch ex As Exception
            dread2.Close() : cmd2.Dispose()
            ' If a row failed partway through, the item already added for it is removed. This
            ' keeps ingCount pointing at the next free index for the footer rows.
            If lv1.Items.Count > ingCount Then lv1.Items.RemoveAt(ingCount)
            xmesaj(Me.Text, "Liste Yüklenemedi ! " & ex.Message, True)
        End Try
        ' Counted before the two footer rows are added, so only data rows are reported.
        tlli_mesaj.Text = lv1.Items.Count & " Kayıt Listelendi.."
        ' Adds a blank spacer row at ingCount and the totals row at ingCount + 1. The four empty
        ' subitems shift "Liste Toplamları" to subitem 5, so the sums line up under the debit,
        ' credit and balance columns (6–8).
        lv1.Items.Add("")
        lv1.Items.Add("")
        lv1.Items(ingCount + 1).SubItems.Add("")
        lv1.Items(ingCount + 1).SubItems.Add("")
        lv1.Items(ingCount + 1).SubItems.Add("")
        lv1.Items(ingCount + 1).SubItems.Add("")
        lv1.Items(ingCount + 1).SubItems.Add("Liste Toplamları")
        arabakiye = BORCtop * 1 - ALACtop * 1
        lv1.Items(ingCount + 1).SubItems.Add(paraformat(BORCtop, "2", True))
        lv1.Items(ingCount + 1).SubItems.Add(paraformat(ALACtop, "2", True))
        lv1.Items(ingCount + 1).SubItems.Add(paraformat(arabakiye, "2", False))
    End Sub
    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        Me.Close()
    End Sub
    Private Sub lv1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lv1.KeyPress
        If e.KeyChar = Chr(Keys.Escape) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub
    Private Sub btnfiltre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfiltre.Click
        listeyukle()
    End Sub
    ''' <summary>
    ''' Widens each column by 60 only once. Setting the flag afterwards blocks repeats and makes
    ''' lisayarkaydet ask before saving on close.
    ''' </summary>
    Private Sub cmmayarvarsa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmayarvarsa.Click
        If lbllivarsa.Text = "1" Then
            Exit Sub
        End If
        Dim i As Integer
        For i = 0 To lv1.Columns.Count - 1
            lv1.Columns(i).Width = lv1.Columns(i).Width + 60
        Next
        lbllivarsa.Text = "1"
    End Sub
    ''' <summary>
    ''' Writes a title row, then the column headers in row 2, then data from row 3. List item 0 goes
    ''' to sheet row 3.
    ''' </summary>
    Sub aktarxls(ByVal listview As ListView)
        Dim kolon As Integer, satir As Integer

        Dim bslik = "Kuzey Petworks 6"
        Dim satirsayisi As Long
        Dim kolonsayisi As Integer
        satirsayisi = listview.Items.Count
        ' Leaves out the spacer and totals rows that listedoldur appends.
        satirsayisi = satirsayisi - 2
        kolonsayisi = listview.Columns.Count
        Dim xlApp
        xlApp = CreateObject("Excel.Application")
        xlApp.Workbooks.Add()
        Dim xlWsh = xlApp.ActiveWorkbook.Sheets(1)
        xlApp.Visible = True
        xlWsh.Cells(1, 1).Value = bslik
        xlWsh.Cells(1, 2).Value = Me.Text
        For kolon = 1 To kolonsayisi
            xlWsh.Cells(2, kolon).Value = listview.Columns(kolon - 1).Text
        Next
        Dim sutun As Long
        For satir = 1 To satirsayisi
            xlWsh.Cells(satir + 2, 1).Value = listview.Items(satir - 1).Text
            For sutun = 1 To kolonsayisi
                Dim kol As Integer = sutun - 1
                xlWsh.Cells(satir + 2, sutun).Value = listview.Items(satir - 1).SubItems(kol).Text
            Next
        Next
        xmesaj(Me.Text, "Excell'e Aktarım Başarılı !", True)
    End Sub
    Private Sub cmmexcell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmexcell.Click
        aktarxls(lv1)
    End Sub

    Private Sub cmmyazdir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmyazdir.Click
        yazdirdokum()
    End Sub
    Private Sub btnyazdir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyazdir.Click
        yazdirdokum()
    End Sub
    Sub yazdirdokum()
        ' Fewer than 3 items means there are only the two footer rows and no data.
        If lv1.Items.Count * 1 < 3 Then Exit Sub
        ' The report table is cleared before the rows are written and the report form is opened.
        lis_siliver("rpr_pchhrk")
        Application.DoEvents()
        pchdokum_kaydet()
        frm_report2.Show()
        frm_report2.extrePCH_BNK(lblkod.Text, lblad.Text, False)
    End Sub
    Sub pchdokum_kaydet()
        ' Stops at Count - 3 so the two footer rows are not saved. Each row passes subitems 1–14
        ' and 16–18; the item text and subitem 15 (sahip) are not passed.
        For i As Integer = 0 To lv1.Items.Count - 3
            With lv1.Items(i)
                save_rprPCHhrk(lblkod.Text, lblad.Text, .SubItems(1).Text, .SubItems(2).Text, .SubItems(3).Text, .SubItems(4).Text, .SubItems(5).Text, .SubItems(6).Text, .SubItems(7).Text, .SubItems(8).Text, .SubItems(9).Text, .SubItems(10).Text, .SubItems(11).Text, .SubItems(12).Text, .SubItems(13).Text, .SubItems(14).Text, .SubItems(16).Text, .SubItems(17).Text, .SubItems(18).Text)
            End With
        Next
    End Sub

    Private Sub cmmsecsil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmsecsil.Click
        If lv1.Items.Count * 1 < 3 Then Exit Sub
        Try
            ' Throws when nothing is selected. It also throws on the spacer row (1 subitem) and
            ' the totals row (9 subitems), since none of them has index 9, so all of these end up
            ' as "*" and the handler exits.
            secislemturu = lv1.SelectedItems(0).SubItems(9).Text
        Catch ex As Exception
            secislemturu = "*"
        End Try
        If secislemturu = "*" Then Exit Sub
        If Dialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            strnumber = Dialog1.txtsifre.Text
        Else
            strnumber = ""
        End If
        Dialog1.Dispose()
        ' The password typed in Dialog1 must match MDI1.lblyetsifre before the confirmation
        ' question is shown.
        If strnumber <> MDI1.lblyetsifre.Text Then
            MsgBox("Geçersiz Yetki Şifresi !", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
            ans = MsgBox("Seçili " & secislemturu & " Hareketi Silinsin mi ? ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
            If ans = vbNo Then Exit Sub
            If secislemturu = "Devir" Then
                MsgBox(secislemturu & " Bu Bölümden Silinemez !", MsgBoxStyle.Exclamation)
            Else
                MsgBox(secislemturu & " Bu Bölümden Silinemez !", MsgBoxStyle.Exclamation)
            End If
        End If
    End Sub
End Class
