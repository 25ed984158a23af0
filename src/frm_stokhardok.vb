Imports System.Data.SqlClient
''' <summary>
''' Shows every stock movement for one item code in a list with a running balance, then lets the
''' user print, export or delete movements. belirle is the entry point: it stores the type, code and
''' name in labels, restores the saved window layout, fills the movement-type and depot filters, and
''' loads the list. listeyukle builds the shared query text sqlex, and listedoldurAKR or
''' listedoldurEMT runs it and fills lv1, reading tbl_akrhrk when the type label is 0 and tbl_emthrk
''' when it is 1. Every fill ends with one blank row and one totals row, so the print, export and
''' delete routines skip the last two rows and require at least three items. The window and column
''' layout is saved per user in the registry on close and read back by belirle.
''' </summary>
Public Class frm_stokhardok
    ''' <summary>
    ''' Index of the next data row in lv1; after a fill it equals the number of data rows, so the
    ''' totals row is at ingCount + 1.
    ''' </summary>
    Dim ingCount As Integer
    ''' <summary>
    ''' Numbers kept as strings and combined with "* 1" coercion; giretop and cikatop accumulate
    ''' over the whole fill, while aragiren and aracikan hold the current row's values.
    ''' </summary>
    Dim aragiren, aracikan, arabakiye, giretop, cikatop As String
    ''' <summary>
    ''' Holds the movement type read from column 7 of the selected row, or "*" when no row is
    ''' selected.
    ''' </summary>
    Dim secislemturu, seckarsikod As String
    Dim secisltur As Integer
    ''' <summary>
    ''' Layout is saved before the close message is shown, so the confirmation prompt in
    ''' lisayarkaydet can still cancel only the save and not the close.
    ''' </summary>
    Private Sub frm_stokhardok_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        lisayarkaydet()
        xmesaj(Me.Text, "Kapatıldı.", False)
    End Sub
    Private Sub frm_stokhardok_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The admin menu stays hidden until a Shift-click in lv1 reveals it for a user whose group
        ' label starts with "YÖNET" or "YONET".
        cmmyonetici.Visible = False
    End Sub
    ''' <summary>
    ''' Must be called before the list is used, because listeyukle and the delete handlers read
    ''' lbltur and lblkod, which are only set here.
    ''' </summary>
    Public Sub belirle(ByVal tur_ As Integer, ByVal kod_ As String, ByVal ad_ As String)
        lbltur.Text = tur_
        lblkod.Text = kod_
        lblad.Text = ad_
        Me.Text = lblad.Text & " Hareket Dökümü"
        ' Layout is restored before the combo boxes are filled and the list is loaded, so column
        ' widths apply before any rows are added.
        lisayaroku()
        cmbhartur.Items.Clear()
        ' The movement-type names listed here are sent as @islemtur exactly as displayed, so each
        ' must match the islemtur text stored in the table.
        If tur_ = 0 Then
            cmbhartur.Items.Add("Tüm Hareketler")
            cmbhartur.Items.Add("Akaryakıt Faturası")
            cmbhartur.Items.Add("Akaryakıt İrsaliyesi")
            cmbhartur.Items.Add("Stok Çıkışı")
            cmbhartur.Items.Add("Stok Girişi")
            cmbhartur.Items.Add("Std.Satış Faturası")
            cmbhartur.Items.Add("Stok Transferi")
            cmbhartur.Items.Add("Vardiya")
            cmbhartur.Items.Add("Borç Fişi")
            cmbhartur.Items.Add("Yağ Boşaltma")
            cmbhartur.SelectedIndex = 0
            ' For type 0 the depot box only offers "Tümü", and the type-0 queries ignore the
            ' depot.
            cmbdepo.Items.Clear()
            cmbdepo.Items.Add("Tümü")
            cmbdepo.SelectedIndex = 0
        ElseIf tur_ = 1 Then
            cmbhartur.Items.Add("Tüm Hareketler")
            cmbhartur.Items.Add("Emtia Faturası")
            cmbhartur.Items.Add("Emtia İadesi")
            cmbhartur.Items.Add("Emtia İrsaliyesi")
            cmbhartur.Items.Add("Market İadesi")
            cmbhartur.Items.Add("Market Satışı")
            cmbhartur.Items.Add("Sayım İşlemi")
            cmbhartur.Items.Add("Yağ Boşaltma")
            cmbhartur.Items.Add("Stok Çıkışı")
            cmbhartur.Items.Add("Stok Girişi")
            cmbhartur.SelectedIndex = 0
            ' Items "1" to "9" follow "Tümü" at index 0, so SelectedIndex equals the depot number;
            ' listeyukle uses that index directly as the dprint filter.
            cmbdepo.Items.Clear()
            cmbdepo.Items.Add("Tümü")
            cmbdepo.Items.Add("1")
            cmbdepo.Items.Add("2")
            cmbdepo.Items.Add("3")
            cmbdepo.Items.Add("4")
            cmbdepo.Items.Add("5")
            cmbdepo.Items.Add("6")
            cmbdepo.Items.Add("7")
            cmbdepo.Items.Add("8")
            cmbdepo.Items.Add("9")
            Try
                ' Preselects the depot matching the branch label; if the label isn't numeric or is
                ' above 9, the exception is swallowed and the selection stays as it was after
                ' Clear.
                cmbdepo.SelectedIndex = MDI1.lb_sube.Text * 1
            Catch ex As Exception

            End Try

        End If
        listeyukle()
    End Sub

    ''' <summary>
    ''' Only builds sqlex and delegates to a fill routine; each fill routine reads sqlex, so sqlex
    ''' must be assigned before the call. Any other type value loads nothing.
    ''' </summary>
    Public Sub listeyukle()
        ' Every query is filtered to the branch from MDI1.lb_sube and ordered by tarih, so the
        ' running balance follows date order.
        If lbltur.Text * 1 = 0 Then
            If cmbhartur.SelectedIndex = 0 Then
                ' Index 0 of the type box means all movement types, so the @islemtur condition is
                ' left out of the query.
                sqlex = "Select * From tbl_akrhrk where stk_kod =@stkkod and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by tarih"
            Else
                sqlex = "Select * From tbl_akrhrk where stk_kod =@stkkod and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and islemtur =@islemtur order by tarih"
            End If
            listedoldurAKR()
        ElseIf lbltur.Text * 1 = 1 Then
            ' Depot index 0 drops the dprint filter; for example, index 3 adds "dprint =3".
            If cmbdepo.SelectedIndex = 0 Then
                If cmbhartur.SelectedIndex = 0 Then
                    sqlex = "Select * From tbl_emthrk where stk_kod =@stkkod and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " order by tarih"
                Else
                    sqlex = "Select * From tbl_emthrk where stk_kod =@stkkod and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and islemtur =@islemtur order by tarih"
                End If
            Else
                If cmbhartur.SelectedIndex = 0 Then
                    sqlex = "Select * From tbl_emthrk where stk_kod =@stkkod and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and dprint =" & cmbdepo.SelectedIndex & " order by tarih"
                Else
                    sqlex = "Select * From tbl_emthrk where stk_kod =@stkkod and sbid =" & CInt(MDI1.lb_sube.Text * 1) & " and dprint =" & cmbdepo.SelectedIndex & " and  islemtur =@islemtur order by tarih"
                End If
            End If
            ' The emtia fill differs from the fuel fill only in columns 17 and 20.
            listedoldurEMT()
        End If
    End Sub
    ''' <summary>
    ''' Builds each row as item text plus 20 subitems in a fixed order (1 tarih, 2 belgeno, 3
    ''' aciklama, 4 giren, 5 cikan, 6 running balance, 7 islemtur, 16 belgeid, 19 hfisno, 20 mvrno).
    ''' The print, delete and export code read these positions by index.
    ''' </summary>
    Public Sub listedoldurEMT()
        lv1.Items.Clear()
        ' Totals restart at zero on every fill, so reloading does not add to the previous list's
        ' figures.
        ingCount = 0
        arabakiye = "0"
        giretop = "0"
        cikatop = "0"
        Try
            cmd2 = New SqlCommand(sqlex, conS)
            cmd2.Parameters.AddWithValue("@stkkod", lblkod.Text)
            ' @islemtur is bound to the displayed type name even when the query text doesn't
            ' reference it.
            cmd2.Parameters.AddWithValue("@islemtur", cmbhartur.Text)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read = True
                aragiren = "0"
                aracikan = "0"
                lv1.Items.Add(dread2("stk_kod").ToString, 0)
                ' The date column keeps only the first 16 characters of the value's string form; a
                ' shorter value throws and ends the fill through the Catch.
                lv1.Items(ingCount).SubItems.Add(dread2("tarih").ToString.Substring(0, 16))
                lv1.Items(ingCount).SubItems.Add(dread2("belgeno").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("aciklama").ToString)
                aragiren = dread2("giren").ToString * 1
                aracikan = dread2("cikan").ToString * 1
                ' The running balance is the cumulative giren minus the cumulative cikan. For
                ' example, rows of (100 in, 0 out) then (0 in, 30 out) give balances of 100 and
                ' then 70.
                giretop = giretop * 1 + dread2("giren").ToString * 1
                cikatop = cikatop * 1 + dread2("cikan").ToString * 1
                arabakiye = giretop * 1 - cikatop * 1

                lv1.Items(ingCount).SubItems.Add(paraformat(aragiren, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(aracikan, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(arabakiye, "2", False))
                lv1.Items(ingCount).SubItems.Add(dread2("islemtur").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("islemfiyati").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(dread2("vrdno").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("ftrno").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("guncelalis").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("guncelsatis").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("iskontotutar").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(dread2("karsitur").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("karsikod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("belgeid").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("eii_crt").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("sahip").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("hfisno").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("mvrno").ToString)
                ' Rows with a positive giren are tinted light cyan so incoming movements stand
                ' out.
                If aragiren * 1 > 0 Then lv1.Items(ingCount).BackColor = Color.LightCyan

                ingCount = ingCount + 1
            Loop
            dread2.Close()
            cmd2.Dispose()

        Catch ex As Exception
            xmesaj(Me.Text, "Liste Eksik Yüklendi ! " & ex.Message, True)
            dread2.Close()
            cmd2.Dispose()
        End Try
        ' The count is taken before the blank and totals rows are added, so it shows only the data
        ' rows.
        tlli_mesaj.Text = lv1.Items.Count & " Kayıt Listelendi.."
        ' Adds a blank spacer row at index ingCount and the totals row at index ingCount + 1. With
        ' 3 data rows, these are items 3 and 4.
        lv1.Items.Add("")
        lv1.Items.Add("")
        lv1.Items(ingCount + 1).SubItems.Add("")
        lv1.Items(ingCount + 1).SubItems.Add("")
        ' Subitems 1 and 2 are left empty so the label falls in column 3 and the three totals line
        ' up under the giren, cikan and balance columns (4 to 6).
        lv1.Items(ingCount + 1).SubItems.Add("Liste Toplamları")
        arabakiye = giretop * 1 - cikatop * 1
        lv1.Items(ingCount + 1).SubItems.Add(paraformat(giretop, "2", True))
        lv1.Items(ingCount + 1).SubItems.Add(paraformat(cikatop, "2", True))
        lv1.Items(ingCount + 1).SubItems.Add(paraformat(arabakiye, "2", False))
        ' EnsureVisible scrolls the totals row into view; any error it raises is ignored.
        Try
            lv1.Items(ingCount + 1).EnsureVisible()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Fills the list the same way as listedoldurEMT, but for fuel movements; the two methods share
    ''' the same column layout.
    ''' </summary>
    Public Sub listedoldurAKR()
        lv1.Items.Clear()
        ingCount = 0
        arabakiye = "0"
        giretop = "0"
        cikatop = "0"
        Try
            cmd2 = New SqlCommand(sqlex, conS)
            cmd2.Parameters.AddWithValue("@stkkod", lblkod.Text)
            cmd2.Parameters.AddWithValue("@islemtur", cmbhartur.Text)
            dread2 = cmd2.ExecuteReader
            Do While dread2.Read = True
                aragiren = "0"
                aracikan = "0"
                lv1.Items.Add(dread2("stk_kod").ToString, 0)
                lv1.Items(ingCount).SubItems.Add(dread2("tarih").ToString.Substring(0, 16))
                lv1.Items(ingCount).SubItems.Add(dread2("belgeno").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("aciklama").ToString)
                aragiren = dread2("giren").ToString * 1
                aracikan = dread2("cikan").ToString * 1
                giretop = giretop * 1 + dread2("giren").ToString * 1
                cikatop = cikatop * 1 + dread2("cikan").ToString * 1
                arabakiye = giretop * 1 - cikatop * 1

                lv1.Items(ingCount).SubItems.Add(paraformat(aragiren, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(aracikan, "2", True))
                lv1.Items(ingCount).SubItems.Add(paraformat(arabakiye, "2", False))
                lv1.Items(ingCount).SubItems.Add(dread2("islemtur").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("islemfiyati").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(dread2("vrdno").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("ftrno").ToString)
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("guncelalis").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("guncelsatis").ToString, "3", False))
                lv1.Items(ingCount).SubItems.Add(paraformat(dread2("iskontotutar").ToString, "2", True))
                lv1.Items(ingCount).SubItems.Add(dread2("karsitur").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("karsikod").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("belgeid").ToString)
                ' Column 17 comes from ai_crt here instead of eii_crt, keeping the same column
                ' position as the emtia list.
                lv1.Items(ingCount).SubItems.Add(dread2("ai_crt").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("sahip").ToString)
                lv1.Items(ingCount).SubItems.Add(dread2("hfisno").ToString)
                ' Fuel rows have no mvrno, so column 20 gets "0" to keep every row at the same
                ' subitem count.
                lv1.Items(ingCount).SubItems.Add("0")
                If aragiren * 1 > 0 Then lv1.Items(ingCount).BackColor = Color.LightCyan

                ingCount = ingCount + 1
            Loop
            dread2.Close()
            cmd2.Dispose()

        Catch ex As Exception
            xmesaj(Me.Text, "Liste Eksik Yüklendi ! " & ex.Message, True)
            dread2.Close()
            cmd2.Dispose()
        End Try
        tlli_mesaj.Text = lv1.Items.Count & " Kayıt Listelendi.."
        lv1.Items.Add("")
        lv1.Items.Add("")
        lv1.Items(ingCount + 1).SubItems.Add("")
        lv1.Items(ingCount + 1).SubItems.Add("")
        lv1.Items(ingCount + 1).SubItems.Add("Liste Toplamları")
        arabakiye = giretop * 1 - cikatop * 1
        lv1.Items(ingCount + 1).SubItems.Add(paraformat(giretop, "2", True))
        lv1.Items(ingCount + 1).SubItems.Add(paraformat(cikatop, "2", True))
        lv1.Items(ingCount + 1).SubItems.Add(paraformat(arabakiye, "2", False))
        Try
            lv1.Items(ingCount + 1).EnsureVisible()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Saves form size, position and every column width under a per-user registry key built from
    ''' MDI1.lb_kullanici.
    ''' </summary>
    Public Sub lisayarkaydet()
        ' lbllivarsa becomes "1" only after cmmayarvarsa widens the columns; in that case the user
        ' must confirm before the widened layout is saved.
        If lbllivarsa.Text = "1" Then
            ans = MsgBox("Liste Ayarını Varsayılan Olarak Değiştirdiniz. Bu Şekilde Kaydedilsin mi ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
            If ans = DialogResult.No Then
                Exit Sub
            End If
        End If

        Try
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "H1LSW", Me.Width)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "H1LHI", Me.Height)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "H1LLF", Me.Left)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "H1LTP", Me.Top)
            ' The "01" flag tells lisayaroku that column widths exist under the H1STS subkey.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "H1STS", "01")
            ' Each column width is stored under its index as a trimmed string ("0", "1", ...), in
            ' the H1STS subkey.
            For i As Integer = 0 To lv1.Columns.Count - 1
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text & "\H1STS", Trim(Str(i)), lv1.Columns(i).Width)
            Next
        Catch ex As Exception
            xmesaj(Me.Text, "Liste Ayarları Kaydedilemedi !", True)
        End Try
    End Sub
    ''' <summary>
    ''' Restores the layout saved by lisayarkaydet; any error simply leaves the designer layout in
    ''' place.
    ''' </summary>
    Public Sub lisayaroku()
        Try
            ' Defaults apply when no value is saved yet; the width and height defaults of 50 fall
            ' below the 200 check, so a first run keeps the designer size.
            widdd = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "H1LSW", "50")
            heiii = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "H1LHI", "50")
            lefff = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "H1LLF", "10")
            toppp = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "H1LTP", "10")
            If widdd = "" Then
                Exit Sub
            End If
            ' A saved width or height under 200 is rejected, which also prevents restoring a
            ' collapsed window.
            If widdd * 1 < 200 Or heiii * 1 < 200 Then Exit Sub
            Me.Width = widdd * 1
            Me.Height = heiii * 1
            Me.Left = lefff * 1
            Me.Top = toppp * 1

            ' Column widths are restored only when the "01" flag was written; a missing column
            ' value defaults to 10.
            lsavarmi = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text, "H1STS", "00")
            If lsavarmi = "01" Then
                For i As Integer = 0 To lv1.Columns.Count - 1
                    lv1.Columns(i).Width = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\" & MDI1.lb_kullanici.Text & "\H1STS", Trim(Str(i)), "10")
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Pressing Escape in the list closes the form, which triggers the layout save in FormClosed.
    ''' </summary>
    Private Sub lv1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles lv1.KeyPress
        If e.KeyChar = ChrW(27) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Re-runs the query with the current type and depot selections.
    ''' </summary>
    Private Sub btnfiltre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfiltre.Click
        listeyukle()
    End Sub

    ''' <summary>
    ''' Widens every column by 60 once and marks the layout as changed; repeated clicks do nothing
    ''' until the flag is cleared.
    ''' </summary>
    Private Sub cmmayarvarsa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmayarvarsa.Click
        If lbllivarsa.Text = "1" Then Exit Sub
        For i As Integer = 0 To lv1.Columns.Count - 1
            lv1.Columns(i).Width += 60
        Next
        lbllivarsa.Text = "1"
    End Sub

    Private Sub btnyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeni.Click
        yazdirdokum()
    End Sub
    ''' <summary>
    ''' Needs at least one data row beyond the blank and totals rows. It clears the report table for
    ''' the current type, copies the rows into it, then opens frm_report2 for this code and depot.
    ''' </summary>
    Public Sub yazdirdokum()
        If lv1.Items.Count * 1 < 3 Then Exit Sub
        If lbltur.Text = "0" Then
            lis_siliver("rpr_akrhrk")
            ' DoEvents runs between clearing the report table and refilling it.
            Application.DoEvents()
            akardokum_kaydet()
            ' The form is shown before extrestokNormal is called, and the last argument (0 or 1)
            ' repeats the stock type.
            frm_report2.Show()
            frm_report2.extrestokNormal(Me.lblkod.Text, Me.cmbdepo.Text, 0)
        ElseIf lbltur.Text = "1" Then
            lis_siliver("rpr_emthrk")
            Application.DoEvents()
            emtdokum_kaydet()
            frm_report2.Show()
            frm_report2.extrestokNormal(Me.lblkod.Text, Me.cmbdepo.Text, 1)
        End If
    End Sub
    ''' <summary>
    ''' Stops at Count - 3 so the blank and totals rows are not saved; it passes columns 1 to 9 plus
    ''' hfisno (19) and mvrno (20).
    ''' </summary>
    Public Sub emtdokum_kaydet()
        For g As Integer = 0 To lv1.Items.Count - 3
            save_rpremthrk(Me.lblkod.Text, Me.lblad.Text, Me.lv1.Items(g).SubItems(1).Text, Me.lv1.Items(g).SubItems(2).Text, Me.lv1.Items(g).SubItems(3).Text, Me.lv1.Items(g).SubItems(4).Text, Me.lv1.Items(g).SubItems(5).Text, Me.lv1.Items(g).SubItems(6).Text, Me.lv1.Items(g).SubItems(7).Text, Me.lv1.Items(g).SubItems(8).Text, Me.lv1.Items(g).SubItems(9).Text, Me.lv1.Items(g).SubItems(19).Text, Me.lv1.Items(g).SubItems(20).Text)
        Next
    End Sub
    ''' <summary>
    ''' Same as emtdokum_kaydet, but only hfisno (19) is passed after columns 1 to 9, because fuel
    ''' rows have no real mvrno.
    ''' </summary>
    Public Sub akardokum_kaydet()
        For g As Integer = 0 To lv1.Items.Count - 3
            save_rprakrhrk(Me.lblkod.Text, Me.lblad.Text, Me.lv1.Items(g).SubItems(1).Text, Me.lv1.Items(g).SubItems(2).Text, Me.lv1.Items(g).SubItems(3).Text, Me.lv1.Items(g).SubItems(4).Text, Me.lv1.Items(g).SubItems(5).Text, Me.lv1.Items(g).SubItems(6).Text, Me.lv1.Items(g).SubItems(7).Text, Me.lv1.Items(g).SubItems(8).Text, Me.lv1.Items(g).SubItems(9).Text, Me.lv1.Items(g).SubItems(19).Text)
        Next
    End Sub

    Private Sub cmmyazdir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmyazdir.Click
        yazdirdokum()
    End Sub

    Private Sub cmmexcell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmexcell.Click
        aktarxls(lv1)
    End Sub
    ''' <summary>
    ''' Writes the list to a new Excel workbook through late-bound automation. Row 1 holds a title
    ''' and the form caption, row 2 the column headers, and data starts at row 3.
    ''' </summary>
    Public Sub aktarxls(ByVal listview As ListView)
        Dim count As Long
        Dim baslik As String = "Petworks 6"
        ' Subtracting 2 leaves out the blank and totals rows; for example, 5 items export 3 data
        ' rows.
        count = listview.Items.Count - 2
        Dim columnCount As Integer = listview.Columns.Count
        Dim i As Integer
        Dim j As Long
        Dim Col As Integer

        Dim oExcel As Object
        Dim oSheet As Object

        'Start a new workbook in Excel.
        oExcel = CreateObject("Excel.Application")
        oExcel.Workbooks.Add()

        'Add data to cells of the first worksheet in the new workbook.
        oSheet = oExcel.ActiveWorkbook.Sheets(1)
        ' Excel is made visible before the cells are filled, so the user sees the data arrive.
        oExcel.Visible = True
        oSheet.Cells(1, 1).Value = baslik
        oSheet.Cells(1, 2).Value = Me.Text

        For Col = 1 To columnCount
            oSheet.Cells(2, Col).Value = listview.Columns(Col - 1).Text
        Next
        ' List row i goes to sheet row i + 2, and column j gets subitem j - 1; subitem 0 is the
        ' item text.
        For i = 1 To count

            oSheet.Cells(i + 2, 1).Value = listview.Items(i - 1).Text
            For j = 1 To columnCount
                Col = j - 1
                oSheet.Cells(i + 2, j).Value = listview.Items(i - 1).SubItems(Col).Text

            Next
        Next
        xmesaj(Me.Text, "Excell'e Aktarım Başarılı !", True)
    End Sub

    ''' <summary>
    ''' Deletes the selected movement after a permission password check and a confirmation. Only
    ''' fuel "Stok Transferi" rows are actually deleted; "Fire" and "TankerTrn" do nothing, and
    ''' every other type is refused with a message.
    ''' </summary>
    Private Sub cmmsecsil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmsecsil.Click
        If lv1.Items.Count * 1 < 3 Then Exit Sub
        Try
            ' With no selected row, SelectedItems(0) throws, which sets the "*" marker and ends
            ' the method.
            secislemturu = lv1.SelectedItems(0).SubItems(7).Text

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
        ' A cancelled dialog gives an empty string, which fails this check unless the stored
        ' password is also empty.
        If strnumber <> MDI1.lblyetsifre.Text Then
            MsgBox("Geçersiz Yetki Şifresi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ans = MsgBox("Seçili " & secislemturu & " Hareketi Silinsin mi ? ", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
        If ans = DialogResult.No Then Exit Sub

        If lbltur.Text = "0" Then ''AKARYAKIT
            If secislemturu = "Fire" Then
            ElseIf secislemturu = "Stok Transferi" Then


                ' Column 16 holds belgeid. The movement is deleted by document id and code first,
                ' then by karsikod for the same id.
                delete_akrhrk_blgid(lv1.SelectedItems(0).SubItems(16).Text, lblkod.Text)
                Application.DoEvents()
                delete_akrhrk_karsikod(lv1.SelectedItems(0).SubItems(16).Text, True)

                'listeyukle Bu Form İçin !
                listeyukle()
                ' The fuel list form is refreshed only when it is open, so it doesn't show the
                ' deleted movement.
                If frm_akrliste.Visible Then frm_akrliste.listeyukle()
            ElseIf secislemturu = "TankerTrn" Then
            Else
                ' For any other fuel type the method ends without deleting or reloading.
                MsgBox(secislemturu & " Bu Bölümden Silinemez !", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

        ElseIf lbltur.Text = "1" Then ''EMTİA

            ' Emtia movements can't be deleted here regardless of type; only the admin delete in
            ' cmmyonsil removes them.
            MsgBox(secislemturu & " Bu Bölümden Silinemez !", MsgBoxStyle.Exclamation)
            Exit Sub

        End If
    End Sub

    ''' <summary>
    ''' The admin menu appears only on a Shift-click by a user whose group label starts with "YÖNET"
    ''' or "YONET"; any click without Shift hides it again.
    ''' </summary>
    Private Sub lv1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lv1.MouseClick
        If My.Computer.Keyboard.ShiftKeyDown Then
            If MDI1.Labelgrup.Text.StartsWith("YÖNET", StringComparison.Ordinal) Or MDI1.Labelgrup.Text.StartsWith("YONET", StringComparison.Ordinal) Then
                cmmyonetici.Visible = True
            End If

        Else
            cmmyonetici.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Admin delete for any movement type: it asks for confirmation before the password, and
    ''' deletes by belgeid from the table that matches the stock type.
    ''' </summary>
    Private Sub cmmyonsil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmyonsil.Click
        If lv1.Items.Count * 1 < 3 Then Exit Sub
        Try
            secislemturu = lv1.SelectedItems(0).SubItems(7).Text

        Catch ex As Exception
            secislemturu = "*"
        End Try
        If secislemturu = "*" Then Exit Sub
        ' The one-sided warning matters because, unlike the transfer delete in cmmsecsil, no
        ' karsikod delete follows.
        ans = MsgBox("İşlem Tek Taraflı Olarak Silinecek." & Chr(13) & Chr(10) & "Yönetici Olarak Silme İşlemini Onaylıyor musunuz ? ", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
        If ans = DialogResult.No Then Exit Sub

        ' A cancelled dialog gives an empty password and fails the check below.
        If Dialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            strnumber = Dialog1.txtsifre.Text
        Else
            strnumber = ""
        End If
        Dialog1.Dispose()
        If strnumber <> MDI1.lblyetsifre.Text Then
            MsgBox("Geçersiz Yönetici Şifresi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If lbltur.Text = "0" Then ''AKARYAKIT
            delete_akrhrk_blgid(lv1.SelectedItems(0).SubItems(16).Text, lblkod.Text)
            If frm_akrliste.Visible Then frm_akrliste.listeyukle()
        ElseIf lbltur.Text = "1" Then ''EMTİA
            ' Emtia movements are deleted by belgeid and code, and the emtia list form is
            ' refreshed if it is open.
            delete_emthrk_BelgeID(lv1.SelectedItems(0).SubItems(16).Text, lblkod.Text)
            If frm_emtliste.Visible Then frm_emtliste.listeyukle()
        End If
        ' The success message is shown whatever the delete routine did, and the list is then
        ' reloaded so totals and balances are recomputed.
        MsgBox("Silme Başarılı !")
        listeyukle()
    End Sub
End Class
