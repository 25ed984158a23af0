' Maintains the firm list in table TBL_FRMSET over the shared OleDb connection conAC, and builds a
' SQL Server database for a chosen firm. listeyukle fills lv1, and a click copies the selected row
' into the input boxes. The New and Edit buttons set lbldurum to "y" or "d", and kayitislemler
' then validates the boxes and hands off to simdikaydet for the insert. An edit first deletes the
' old row inside transaction trnAC, which simdikaydet commits or rolls back. Database creation
' runs CREATE DATABASE against master, then executes SQL scripts read from text files into txt1,
' txt3 and txt2.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Data.OleDb

Public Class frm_tanfirma
    Dim CmdAc1 As OleDbCommand
    Dim CmdAc2 As OleDbCommand
    Dim cmdACDEL As OleDbCommand
    Dim DreadAC1 As OleDbDataReader
    Dim DreadAC2 As OleDbDataReader
    ''' <summary>
    ''' Transaction shared by kayitislemler and simdikaydet. An edit begins it before its delete,
    ''' simdikaydet commits or rolls it back, and each of those paths sets it back to Nothing, so a
    ''' later new-record save runs without one.
    ''' </summary>
    Dim trnAC As OleDbTransaction
    ''' <summary>
    ''' Index of the item listeyukle has just added. lv1 is cleared and this is reset to 0 first,
    ''' then it grows by one per record, so lv1.Items(CInt(ingCount)) is always the current row's
    ''' item.
    ''' </summary>
    Dim ingCount As Decimal
    Dim h1sql As String
    ''' <summary>
    ''' Value written to the aside column by simdikaydet, taken from sidolustur and cut to at most
    ''' 12 characters in kayitislemler.
    ''' </summary>
    Dim randosid As String
    Private myCommand As SqlCommand
    Dim sr0 As StreamReader
    ''' <summary>
    ''' Connection string rebuilt from the text boxes by veritabanolustur and vtolusturasama2. A
    ''' user of "*" selects Windows integrated security instead of a SQL login.
    ''' </summary>
    Private konstr As String
    Dim tabloroot As String
    Dim viewroot As String
    Dim usrroot As String
    ''' <summary>
    ''' Set False at the start of both database-creation steps, and True only after vtolusturasama2
    ''' has run every script.
    ''' </summary>
    Dim vtolok As Boolean
    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Loads one numbered view script into txt2 for vtolusturasama2, reading it as iso-8859-9 text.
    ''' The number becomes part of the file name under the startup folder, so sira_ "3" reads
    ''' ATI\SET\FLS\VI17_3.txt.
    ''' </summary>
    Public Sub textdoldur_V(ByVal sira_ As String)
        viewroot = Application.StartupPath & "\ATI\SET\FLS\VI17_" & sira_ & ".txt"
        Try
            Dim sr1 As StreamReader = New StreamReader(viewroot, System.Text.Encoding.GetEncoding("iso-8859-9"))
            txt2.Text = sr1.ReadToEnd()
            sr1.Close()
            ' Read errors are passed on to the caller, and txt2 is cleared so that no earlier
            ' file's text remains.
            txt2.DeselectAll()
        Catch ex As Exception
            txt2.Text = ""
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Loads the TB17 script into txt1 and the US17 script into txt3 from fixed paths.
    ''' vtolusturasama2 runs both boxes as they stand, so they must be filled before a database is
    ''' created. A failure on either file shows one message, and txt1 may already hold its text when
    ''' the US17 read fails.
    ''' </summary>
    Public Sub textdoldur()

        tabloroot = "C:\Ati\IXVOZA\ATI\SET\FLS\TB17.txt"
        viewroot = "C:\Ati\IXVOZA\ATI\SET\FLS\VI17.txt"
        usrroot = "C:\Ati\IXVOZA\ATI\SET\FLS\US17.txt"

        Try
            Dim sr1 As StreamReader = New StreamReader(tabloroot, System.Text.Encoding.GetEncoding("iso-8859-9"))


            txt1.Text = sr1.ReadToEnd()
            sr1.Close()
            txt1.DeselectAll()

            Dim sr3 As StreamReader = New StreamReader(usrroot, System.Text.Encoding.GetEncoding("iso-8859-9"))
            txt3.Text = sr3.ReadToEnd()
            sr3.Close()
            txt3.DeselectAll()

        Catch ex As Exception
            MsgBox("Ati/IXVOZA Klasöründe Dosyalar Eksik !", MsgBoxStyle.Exclamation)
        End Try

    End Sub
    ''' <summary>
    ''' Starts in the browse state with editing off. It offers four drive folders for the database
    ''' files with the first one preselected, and loads the scripts.
    ''' </summary>
    Private Sub frm_tanfirma_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Height = 548
        xacilisset()

        cmbdata.Items.Clear()
        cmbdata.Items.Add("C:\AtiData")
        cmbdata.Items.Add("D:\AtiData")
        cmbdata.Items.Add("E:\AtiData")
        cmbdata.Items.Add("F:\AtiData")

        cmbdata.SelectedIndex = 0

        textdoldur()
    End Sub
    ''' <summary>
    ''' Fills lv1 from TBL_FRMSET in fids order. Each item has the firm name as its text and
    ''' seventeen sub-items after it, so SubItems(1) is fserver, SubItems(5) is fids and
    ''' SubItems(17) is fakt. bilgigoster reads these back by index, and several handlers take fids
    ''' from SubItems(5), so this column order must stay in step with them.
    ''' </summary>
    Public Sub listeyukle()
        lv1.Items.Clear()
        ingCount = 0
        Try
            CmdAc2 = New OleDbCommand("Select * From TBL_FRMSET order by fids", conAC)
            DreadAC2 = CmdAc2.ExecuteReader()
            While DreadAC2.Read()
                lv1.Items.Add(DreadAC2("funvan").ToString, 0)
                lv1.Items(CInt(ingCount)).SubItems.Add(DreadAC2("fserver").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(DreadAC2("fkatalog").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(DreadAC2("fkullanici").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(DreadAC2("fsifre").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(DreadAC2("fids").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(DreadAC2("defsehir").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(DreadAC2("dekontbaslik").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(DreadAC2("dekontadrtel").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(DreadAC2("ydkklasor").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(DreadAC2("posgider").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(DreadAC2("prsmsgider").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(DreadAC2("fisiskgdr").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(DreadAC2("bnkmasraf").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(DreadAC2("akrfirekod").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(DreadAC2("ffarkglr").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(DreadAC2("vrsykasa").ToString)
                lv1.Items(CInt(ingCount)).SubItems.Add(DreadAC2("fakt").ToString)
                ingCount = ingCount + 1
            End While
            DreadAC2.Close()
            CmdAc2.Dispose()
        Catch ex As Exception
            ' Items added before an error stay in lv1. The reader is closed because an open data
            ' reader keeps conAC busy for later commands.
            If DreadAC2 IsNot Nothing Then DreadAC2.Close()
            CmdAc2.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Fills the counter-account boxes with default codes for a new firm. xyeniset calls it after
    ''' texttemizle, which empties these same boxes.
    ''' </summary>
    Public Sub baslangicdegerleriver()
        txtposkomis.Text = "G0002"
        txtprsmaas.Text = "G0003"
        txtfisisk.Text = "G0004"
        txtbnkmasraf.Text = "G0005"
        txtakrfire.Text = "G0006"
        txtfifark.Text = "G0008"
        txtakkasa.Text = "MERKEZ"
    End Sub
    ''' <summary>
    ''' Switches to new-record mode: the input groups and save controls go on, and the list, edit
    ''' and delete go off. It then clears the boxes, proposes the next fids and fills in defaults.
    ''' lbldurum "y" tells kayitislemler to insert without deleting first. firmasirabelirle must run
    ''' after texttemizle, because texttemizle empties txtsira.
    ''' </summary>
    Public Sub xyeniset()
        GroupSet1.Enabled = True
        GroupSet2.Enabled = True
        btnkaydet.Enabled = True
        cmm_kaydet.Enabled = True
        cmmsil.Enabled = False
        cmmduzelt.Enabled = False
        btnyeni.Enabled = False
        btnvazgec.Enabled = True
        lv1.Enabled = False
        cmmvtolustur.Text = "Veritabanı Oluştur"

        texttemizle()
        firmasirabelirle()
        baslangicdegerleriver()

        lbldurum.Text = "y"
        Try
            txtad.Focus()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Proposes the next fids as one more than the fids of the last list item in listeyukle's fids
    ''' order. With a last fids of "105" the text becomes 106, and an empty list starts at 101.
    ''' Multiplying by 1 converts the text to a number through late binding, so fids text that is
    ''' not numeric throws InvalidCastException.
    ''' </summary>
    Public Sub firmasirabelirle()
        If lv1.Items.Count = 0 Then
            txtsira.Text = "101"
        Else
            txtsira.Text = (lv1.Items(lv1.Items.Count - 1).SubItems(5).Text * 1) + 1
        End If
    End Sub
    ''' <summary>
    ''' Empties all seventeen input boxes and resets the create button's caption, which bilgigoster
    ''' otherwise extends with the database name.
    ''' </summary>
    Public Sub texttemizle()
        txtad.Text = ""
        txtakkasa.Text = ""
        txtakrfire.Text = ""
        txtbnkmasraf.Text = ""
        txtdekadres.Text = ""
        txtdekbaslik.Text = ""
        txtfifark.Text = ""
        txtfisisk.Text = ""
        txtkullanici.Text = ""
        txtposkomis.Text = ""
        txtprsmaas.Text = ""
        txtsehir.Text = ""
        txtserver.Text = ""
        txtsifre.Text = ""
        txtsira.Text = ""
        txtvt.Text = ""
        txtyedklasor.Text = ""
        cmmvtolustur.Text = "Veritabanı Oluştur"

    End Sub
    ''' <summary>
    ''' Browse state: the input groups and save controls are off, and the list and New button are
    ''' on. Edit and delete stay off until bilgigoster enables them for a selected item.
    ''' </summary>
    Public Sub xacilisset()
        GroupSet1.Enabled = False
        GroupSet2.Enabled = False
        btnkaydet.Enabled = False
        cmm_kaydet.Enabled = False
        cmmsil.Enabled = False
        cmmduzelt.Enabled = False
        btnyeni.Enabled = True
        btnvazgec.Enabled = False
        lv1.Enabled = True
        cmmvtolustur.Text = "Veritabanı Oluştur"
    End Sub
    ''' <summary>
    ''' Enter in each input box moves focus to the next box in a fixed order, from txtad through
    ''' txtakkasa to btnkaydet. Setting e.Handled stops the box from taking the key as input.
    ''' </summary>
    Private Sub txtad_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtad.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtserver.Focus()
        End If
    End Sub
    Private Sub txtserver_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtserver.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtvt.Focus()
        End If
    End Sub
    Private Sub txtvt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtvt.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtkullanici.Focus()
        End If
    End Sub
    Private Sub txtkullanici_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtkullanici.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtsifre.Focus()
        End If
    End Sub
    Private Sub txtsifre_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsifre.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtsehir.Focus()
        End If
    End Sub
    Private Sub txtsehir_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsehir.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtdekbaslik.Focus()
        End If
    End Sub
    Private Sub txtdekbaslik_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdekbaslik.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtdekadres.Focus()
        End If
    End Sub
    Private Sub txtdekadres_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtdekadres.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtyedklasor.Focus()
        End If
    End Sub
    Private Sub txtyedklasor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtyedklasor.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtposkomis.Focus()
        End If
    End Sub
    Private Sub txtposkomis_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtposkomis.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtprsmaas.Focus()
        End If
    End Sub
    Private Sub txtprsmaas_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtprsmaas.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtfisisk.Focus()
        End If
    End Sub
    Private Sub txtfisisk_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtfisisk.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtbnkmasraf.Focus()
        End If
    End Sub
    Private Sub txtbnkmasraf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbnkmasraf.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtakrfire.Focus()
        End If
    End Sub
    Private Sub txtakrfire_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtakrfire.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtfifark.Focus()
        End If
    End Sub
    Private Sub txtfifark_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtfifark.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtakkasa.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Last step of the Enter chain, which moves focus onto the save button.
    ''' </summary>
    Private Sub txtakkasa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtakkasa.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            btnkaydet.Focus()
        End If
    End Sub
    Private Sub btnyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeni.Click
        xyeniset()
    End Sub
    ''' <summary>
    ''' Copies the clicked firm into the input boxes. firsecildimi leaves mm at 0 when nothing is
    ''' selected, so a click on empty space changes nothing.
    ''' </summary>
    Private Sub lv1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv1.Click
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        firsecildimi()
        If mm = 0 Then Exit Sub
        bilgigoster()
    End Sub
    ''' <summary>
    ''' Reports a selection through mm. Reading SelectedItems(0) throws when no item is selected,
    ''' which sets mm to 0; otherwise mm becomes 1 and kk gets the item's text. Callers set mm to 0
    ''' before the call and test it afterwards.
    ''' </summary>
    Public Sub firsecildimi()
        Try
            kk = lv1.SelectedItems(0).Text
            mm = 1
        Catch ex As Exception
            mm = 0
        End Try
    End Sub
    ''' <summary>
    ''' Loads the selected item back into the boxes using the sub-item indexes listeyukle wrote,
    ''' then enables edit, delete and create. The create button's caption shows the database name,
    ''' and txtsira gets the fids, which an edit keeps.
    ''' </summary>
    Public Sub bilgigoster()
        Try
            Dim selim As ListViewItem = lv1.SelectedItems(0)
            txtad.Text = selim.Text
            txtserver.Text = selim.SubItems(1).Text
            txtvt.Text = selim.SubItems(2).Text
            txtkullanici.Text = selim.SubItems(3).Text
            txtsifre.Text = selim.SubItems(4).Text
            txtsira.Text = selim.SubItems(5).Text
            txtsehir.Text = selim.SubItems(6).Text
            txtdekbaslik.Text = selim.SubItems(7).Text
            txtdekadres.Text = selim.SubItems(8).Text
            txtyedklasor.Text = selim.SubItems(9).Text
            txtposkomis.Text = selim.SubItems(10).Text
            txtprsmaas.Text = selim.SubItems(11).Text
            txtfisisk.Text = selim.SubItems(12).Text
            txtbnkmasraf.Text = selim.SubItems(13).Text
            txtakrfire.Text = selim.SubItems(14).Text
            txtfifark.Text = selim.SubItems(15).Text
            txtakkasa.Text = selim.SubItems(16).Text
            cmmduzelt.Enabled = True
            cmmsil.Enabled = True
            cmmvtolustur.Enabled = True
            cmmvtolustur.Text = "Veritabanı Oluştur.(" & txtvt.Text & ")"

            selim = Nothing
        Catch ex As Exception
            cmmvtolustur.Text = "Veritabanı Oluştur"
        End Try
    End Sub
    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub

    Private Sub cmm_kaydet_Click(sender As Object, e As EventArgs) Handles cmm_kaydet.Click
        kayitislemler()
    End Sub
    ''' <summary>
    ''' Shared save path for both save controls. It trims every box, checks lengths in a fixed order
    ''' and stops at the first rule that fails, with that rule's message. It then fills blank
    ''' receipt fields and inserts or replaces the row according to lbldurum.
    ''' </summary>
    Public Sub kayitislemler()
        txtad.Text = Trim(txtad.Text)
        txtakkasa.Text = Trim(txtakkasa.Text)
        txtakrfire.Text = Trim(txtakrfire.Text)
        txtbnkmasraf.Text = Trim(txtbnkmasraf.Text)
        txtdekadres.Text = Trim(txtdekadres.Text)
        txtdekbaslik.Text = Trim(txtdekbaslik.Text)
        txtfifark.Text = Trim(txtfifark.Text)
        txtfisisk.Text = Trim(txtfisisk.Text)
        txtkullanici.Text = Trim(txtkullanici.Text)
        txtposkomis.Text = Trim(txtposkomis.Text)
        txtprsmaas.Text = Trim(txtprsmaas.Text)
        txtsehir.Text = Trim(txtsehir.Text)
        txtserver.Text = Trim(txtserver.Text)
        txtsifre.Text = Trim(txtsifre.Text)
        txtsira.Text = Trim(txtsira.Text)
        txtvt.Text = Trim(txtvt.Text)
        txtyedklasor.Text = Trim(txtyedklasor.Text)

        ' Minimum lengths are 4 for the backup folder, 2 for fids, 2 for the database name and
        ' server, 1 for user and password, 3 for the firm name and 2 for each counter-account
        ' code. A folder text of "C:\" has length 3 and is rejected.
        If Len(txtyedklasor.Text) < 4 Then
            MsgBox("Geçersiz Yedek Klasörü !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Len(txtsira.Text) < 2 Then
            MsgBox("Geçersiz Sıra !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If Len(txtvt.Text) < 2 Or Len(txtserver.Text) < 2 Or Len(txtkullanici.Text) < 1 Or Len(txtsifre.Text) < 1 Then
            MsgBox("Geçersiz Server Bağlantı Bilgileri !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Len(txtad.Text) < 3 Then
            MsgBox("Geçersiz Firma Adı !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Len(txtakkasa.Text) < 2 Or Len(txtakrfire.Text) < 2 Or Len(txtbnkmasraf.Text) < 2 Or Len(txtfifark.Text) < 2 Then
            MsgBox("Karşı Hesap Kodlarında Hata !-1", MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        If Len(txtfisisk.Text) < 2 Or Len(txtposkomis.Text) < 2 Or Len(txtprsmaas.Text) < 2 Then
            MsgBox("Karşı Hesap Kodlarında Hata !-2", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' A blank receipt heading takes the firm name and a blank address gets a fixed
        ' placeholder, so neither is stored empty.
        If Len(txtdekbaslik.Text) < 1 Then
            txtdekbaslik.Text = txtad.Text
        End If
        If Len(txtdekadres.Text) < 1 Then
            txtdekadres.Text = "Adres/Belirtilmemiş."
        End If

        ' Both save controls go off before writing, so another click cannot start a second save.
        ' The failure paths turn them back on.
        btnkaydet.Enabled = False
        cmm_kaydet.Enabled = False

        ' lbldurum holds the mode set by xyeniset ("y") or cmmduzelt ("d"). In "y" no transaction
        ' is begun, so simdikaydet's command runs with trnAC at Nothing.
        If lbldurum.Text = "y" Then
            randosid = sidolustur()
            If Len(randosid) > 12 Then
                randosid = randosid.Substring(0, 12)
            End If
            simdikaydet()
        ElseIf lbldurum.Text = "d" Then
            randosid = sidolustur()
            If Len(randosid) > 12 Then
                randosid = randosid.Substring(0, 12)
            End If
            Try
                ' An edit is stored as a delete of the selected row's fids followed by a fresh
                ' insert. txtsira is disabled in the designer, so the reinserted row keeps the
                ' same fids. Both run in trnAC, so a failed insert rolls the delete back.
                trnAC = conAC.BeginTransaction()
                cmdACDEL = New OleDbCommand("delete from TBL_FRMSET where fids = ?", conAC, trnAC)
                ' Deletes by the fids of the list item that is still selected. cmmduzelt disabled
                ' lv1, so that selection cannot change while the boxes are edited.
                cmdACDEL.Parameters.AddWithValue("?", lv1.SelectedItems(0).SubItems(5).Text)
                cmdACDEL.ExecuteNonQuery()
                Application.DoEvents()
                simdikaydet()

            Catch ex As Exception
                ' Reached when BeginTransaction or the delete fails. A failed insert is rolled
                ' back and reported inside simdikaydet itself.
                If trnAC IsNot Nothing Then trnAC.Rollback()
                trnAC = Nothing
                MsgBox("Kayıt Başarısız !" & vbNewLine & Err.Description, MsgBoxStyle.Exclamation, "Hata !")
                btnkaydet.Enabled = True
                cmm_kaydet.Enabled = True
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Inserts one TBL_FRMSET row from the boxes. OleDb binds ? placeholders by position, so the
    ''' array order must match the column list. Its 18 values fill 18 of the 21 columns, and
    ''' fsonkul, fsontar and fakt get literal values between fids and posgider.
    ''' </summary>
    Public Sub simdikaydet()
        h1sql = "INSERT INTO [TBL_FRMSET] ([funvan],[fserver],[fkatalog],[fkullanici],[fsifre],[fids],[fsonkul],[fsontar],[fakt],[posgider],[prsmsgider],[fisiskgdr],[bnkmasraf],[akrfirekod],[defsehir],[ffarkglr],[vrsykasa],[dekontbaslik],[dekontadrtel],[ydkklasor],[aside]) VALUES (?,?,?,?,?,?,'Petuser1','01.01.2017',1,?,?,?,?,?,?,?,?,?,?,?,?)"


        Try
            ' When trnAC is set, binding to it puts this insert in the same transaction as the
            ' edit's delete.
            CmdAc2 = New OleDbCommand(h1sql, conAC, trnAC)
            For Each deger As String In New String() {txtad.Text, txtserver.Text, txtvt.Text, txtkullanici.Text, txtsifre.Text, txtsira.Text, txtposkomis.Text, txtprsmaas.Text, txtfisisk.Text, txtbnkmasraf.Text, txtakrfire.Text, txtsehir.Text, txtfifark.Text, txtakkasa.Text, txtdekbaslik.Text, txtdekadres.Text, txtyedklasor.Text, randosid}
                ' If turns a Nothing value, such as an unset randosid, into an empty string before
                ' binding.
                CmdAc2.Parameters.AddWithValue("?", If(deger, ""))
            Next
            CmdAc2.ExecuteNonQuery()
            ' An edit's delete is kept only together with this insert.
            If trnAC IsNot Nothing Then trnAC.Commit()
            trnAC = Nothing
            MsgBox("Kayıt Başarılı !", MsgBoxStyle.Information)
            ' On success the form returns to the browse state and the list is reloaded, so the new
            ' row and its fids appear.
            xacilisset()
            listeyukle()
        Catch ex As Exception
            ' The rollback also undoes an edit's delete, so the old row stays. The input groups
            ' are enabled again so the data can be corrected and saved again.
            If trnAC IsNot Nothing Then trnAC.Rollback()
            trnAC = Nothing
            MsgBox("Kayıt Başarısız !" & vbNewLine & Err.Description, MsgBoxStyle.Exclamation, "Hata !")
            btnkaydet.Enabled = True
            cmm_kaydet.Enabled = True
            GroupSet1.Enabled = True
            GroupSet2.Enabled = True
        End Try
    End Sub
    Private Sub lv1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Needs a selected firm and a database name of at least 2 characters. It then creates the
    ''' empty database through master and fills it from the loaded scripts. vtolusturasama2 runs
    ''' whether or not the create step succeeded.
    ''' </summary>
    Private Sub cmmvtolustur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmvtolustur.Click
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        firsecildimi()
        If mm = 0 Then
            MsgBox("Firma Seçiniz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If Len(txtvt.Text) < 2 Then
            MsgBox("Veritabanı Adı Geçersiz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        veritabanolustur()
        vtolusturasama2()
    End Sub
    ''' <summary>
    ''' Issues CREATE DATABASE on master, because the target database does not exist yet to connect
    ''' to. The name is bracket-quoted with ] doubled, and the file path is a string literal with '
    ''' doubled. With folder C:\AtiData and name ABC, the files are C:\AtiData\ABC.MDF and
    ''' C:\AtiData\ABC_LOG.LDF. An error is shown in full and leaves vtolok False.
    ''' </summary>
    Public Sub veritabanolustur()
        vtolok = False
        If txtkullanici.Text = "*" Then
            konstr = "Data Source=" & txtserver.Text & ";Database=master;Integrated Security=SSPI;"
        Else
            konstr = "Server=" & txtserver.Text & ";uid=" & txtkullanici.Text & ";pwd=" & txtsifre.Text & ";database=" & "master"
        End If

        Dim myComSqlc As SqlConnection = New SqlConnection(konstr)
        Dim gosterecek As String
        Dim vtadi As String = txtvt.Text.Replace("]", "]]")
        Dim dosyayolu As String = (cmbdata.Text & "\" & txtvt.Text).Replace("'", "''")
        gosterecek = "CREATE DATABASE [" & vtadi & "] ON PRIMARY (NAME = [" & vtadi & "_Data], FILENAME = '" & dosyayolu & ".MDF', MAXSIZE = UNLIMITED )  LOG ON (NAME = [" & vtadi & "_Log], FILENAME = '" & dosyayolu & "_LOG.LDF' ) "

        myCommand = New SqlCommand(gosterecek, myComSqlc)
        Try
            myComSqlc.Open()
            myCommand.ExecuteNonQuery()
            Application.DoEvents()
            Try
                myComSqlc.Close()
            Catch ex As Exception
            End Try
        Catch exc As Exception
            vtolok = False
            MessageBox.Show(exc.ToString)
        Finally
            Try
                ' Closing in Finally also covers the error path. Closing a SqlConnection that is
                ' already closed raises no error.
                myComSqlc.Close()
            Catch ex As Exception
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Connects to the new database and runs, in order, the TB17 script, the US17 script and view
    ''' scripts 0 to 12, each file executed as one command. Each file must therefore be a single
    ''' batch without GO separators. No transaction is used, so when one step throws, the steps
    ''' already run stay applied and the rest are skipped.
    ''' </summary>
    Public Sub vtolusturasama2()
        If txtkullanici.Text = "*" Then
            konstr = "Data Source=" & txtserver.Text & ";Database=" & txtvt.Text & ";Integrated Security=SSPI;"
        Else
            konstr = "Server=" & txtserver.Text & ";uid=" & txtkullanici.Text & ";pwd=" & txtsifre.Text & ";database=" & txtvt.Text
        End If

        Try
            Using myComSqlc As SqlConnection = New SqlConnection(konstr)
            myComSqlc.Open()

            Dim vad As New SqlCommand(txt1.Text, myComSqlc)
            vad.ExecuteNonQuery()
            Application.DoEvents()

            Dim vad2 As New SqlCommand(txt3.Text, myComSqlc)
            vad2.ExecuteNonQuery()

            ' Str puts a leading space before a non-negative number, so Trim is needed: Str(3) is
            ' " 3", and the file read is VI17_3.txt. A read error rethrown by textdoldur_V ends
            ' the loop in the outer Catch.
            For i = 0 To 12
                textdoldur_V(Trim(Str(i)))
                Application.DoEvents()
                Dim vad1 As New SqlCommand(txt2.Text, myComSqlc)
                vad1.ExecuteNonQuery()
            Next
            End Using


            MsgBox("Veritabanı Oluşturuldu !")
            vtolok = True
        Catch ex As Exception
            vtolok = False
            MsgBox(Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' Deletes the selected firm after a Yes/No confirmation and a check of the text typed into
    ''' Dialog1. Cancelling the dialog leaves strnumber empty, which never matches. The delete is by
    ''' fids without a transaction, and the boxes are cleared and the list reloaded whether or not
    ''' it succeeded.
    ''' </summary>
    Private Sub cmmsil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmsil.Click
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        firsecildimi()
        If mm = 0 Then
            MsgBox("Firma Seçiniz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ans = MsgBox("Kayıt " & lv1.SelectedItems(0).Text & " Silinsin mi ?", CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo, MsgBoxStyle), "Onay")
        If ans = MsgBoxResult.No Then Exit Sub
        If Dialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            strnumber = Dialog1.txtsifre.Text
        Else
            strnumber = ""
        End If
        Dialog1.Dispose()
        If strnumber <> "ati" & Now.Hour.ToString Then
            MsgBox("Geçersiz Yönetici Şifresi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Try
            cmdACDEL = New OleDbCommand("delete from TBL_FRMSET where fids = ?", conAC)
            cmdACDEL.Parameters.AddWithValue("?", lv1.SelectedItems(0).SubItems(5).Text)
            cmdACDEL.ExecuteNonQuery()
            MsgBox("Silme Başarılı !", MsgBoxStyle.OkOnly)
        Catch ex As Exception
            MsgBox("Silme Başarısız !" & vbNewLine & Err.Description, MsgBoxStyle.Exclamation, "Hata !")
        End Try
        texttemizle()
        listeyukle()
    End Sub
    ''' <summary>
    ''' Enters edit mode for the selected firm, where lbldurum "d" makes kayitislemler replace the
    ''' row. The list is disabled so that its selection, which the delete step reads for fids, stays
    ''' fixed. The create button is also off during the edit.
    ''' </summary>
    Private Sub cmmduzelt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmduzelt.Click
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        firsecildimi()
        If mm = 0 Then
            MsgBox("Firma Seçiniz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' An empty name or fids means bilgigoster has not filled the boxes for this selection.
        If txtad.Text = "" Or txtsira.Text = "" Then
            MsgBox("Firma Seçiniz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        GroupSet1.Enabled = True
        GroupSet2.Enabled = True
        lbldurum.Text = "d"
        btnkaydet.Enabled = True
        cmm_kaydet.Enabled = True

        cmmsil.Enabled = False
        cmmduzelt.Enabled = False
        btnyeni.Enabled = False
        btnvazgec.Enabled = True
        lv1.Enabled = False
        cmmvtolustur.Enabled = False
        Try
            txtad.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens frm_tanfirsube through its default instance and passes the selected firm's fids and
    ''' name to its belirle method.
    ''' </summary>
    Private Sub cmmsubeler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmmsubeler.Click
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        firsecildimi()
        If mm = 0 Then
            MsgBox("Firma Seçiniz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        frm_tanfirsube.Show()
        frm_tanfirsube.belirle(lv1.SelectedItems(0).SubItems(5).Text, lv1.SelectedItems(0).Text)


    End Sub
End Class
