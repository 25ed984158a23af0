' A fuel stock card form that creates, edits, deletes and displays one stock card in a SQL Server
' database, with the connection string taken from MDI1.lblstrCN. belirle_kartdetay opens an
' existing card: it loads the card fields through kartbilgigoster and the price history through
' fiyatdegisgoster, both keyed on txtkod. belirle_yeni and belirle_duzelt switch to create or edit
' mode and record that mode in lbldurum as "y" or "d". kayitislemler reads lbldurum to choose
' between save_akarstok and edit_akarstok. Enter moves focus along a fixed chain of fields, and
' the numeric fields accept only digits, backspace and comma. Every list loader fills rows through
' the shared ingCount counter.
Imports System.Data.SqlServerCe
Imports System.Data.SqlClient
Public Class frm_akryeni
  ''' <summary>
  ''' Each query method has its own connection, command and reader: 1 for the group lookup, 2 and 3
  ''' for the two supplier queries, 4 for the card and 5 for the price history. Each method sets the
  ''' connection string just before opening.
  ''' </summary>
  Dim DBFA1 As New SqlConnection
  Dim DBFA2 As New SqlConnection
  Dim DBFA3 As New SqlConnection
  Dim DBFA4 As New SqlConnection
  Dim DBFA5 As New SqlConnection
  Dim CmdFA1 As New SqlCommand
  Dim CmdFA2 As New SqlCommand
  Dim CmdFA3 As New SqlCommand
  Dim CmdFA4 As New SqlCommand
  Dim CmdFA5 As New SqlCommand
  Dim ReadFA1 As SqlDataReader
  Dim ReadFA2 As SqlDataReader
  Dim ReadFA3 As SqlDataReader
  Dim ReadFA4 As SqlDataReader
  Dim ReadFA5 As SqlDataReader
  '--
  Dim xnegsev As Integer
  Dim xbrmfdg As Integer
  Dim xwebary As Integer
  Dim xsahplk As Integer
  '---
  Dim gelenkod As String
  Dim gelengrup As String
  ''' <summary>
  ''' Per-row working values in fiyatdegisgoster: the computed margin, the sale price and the
  ''' purchase price, all as text.
  ''' </summary>
  Dim satirkar As String
  Dim satirsat As String
  Dim satiral As String
  '--
  Dim sayhrk As String
  Dim saysyc As String
  ''' <summary>
  ''' Index of the next ListView row, shared by satda_ayekle, tedarikcigoster, fiyatdegisgoster and
  ''' donemsatisgoster. Each loader clears its list and resets this to 0 first, because SubItems are
  ''' added through Items(ingCount) and must address the row just added.
  ''' </summary>
  Dim ingCount As Integer
  ''' <summary>
  ''' Opens in the wide 1018-pixel layout and fills the group combo before any mode is chosen.
  ''' </summary>
  Private Sub frm_akryeni_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    Me.Width = 1018
    Me.Height = 468
    Call cmb_yukleakrgrp(cmbgrp)
  End Sub
  ''' <summary>
  ''' Sets txtkod before the two loaders run because both query by txtkod.Text. belirle_vazgec
  ''' disables edit and delete, so they are re-enabled only after the card has been loaded.
  ''' </summary>
  Public Sub belirle_kartdetay(ByVal kkod_ As String, ByVal kad_ As String)
    Me.Text = kad_ + " Kart Detayı"
    txtad.Text = kad_
    txtkod.Text = kkod_
    Call belirle_vazgec()
    tl_mesaj.Text = "Kart Bilgileri Gösterimde."
    Call kartbilgigoster()
    cmm_duzelt.Enabled = True
    cmm_sil.Enabled = True
    '--
    Call fiyatdegisgoster()
  End Sub
  ''' <summary>
  ''' Edit mode narrows the form and locks the code and all price fields. The edit branch of
  ''' kayitislemler sends no prices, so the prices cannot change here. lbldurum "d" routes the save
  ''' to edit_akarstok.
  ''' </summary>
  Public Sub belirle_duzelt()
    Me.Width = 580
    btnyeni.Enabled = False
    cmm_yeni.Enabled = False
    btnkaydet.Enabled = True
    cmm_kaydet.Enabled = True
    cmm_sil.Enabled = False
    cmm_duzelt.Enabled = False
    cmm_vazgec.Enabled = True
    btnvazgec.Enabled = True
    GroupSet1.Enabled = True
    txtkod.Enabled = False
    txtguncelalis.Enabled = False
    txtsatis2.Enabled = False
    txtsatis1.Enabled = False
    txtsatis3.Enabled = False
    lbldurum.Text = "d"
    Try
      cmbgrp.Focus()
    Catch ex As Exception
    End Try
  End Sub
  ''' <summary>
  ''' Restores the wide layout without changing any button state or lbldurum.
  ''' </summary>
  Public Sub belirle_gosterim()
    Me.Width = 1018
  End Sub
  ''' <summary>
  ''' Idle state: only "new" stays available and the entry group is locked. lbldurum is not reset
  ''' here; kayitislemler sets it to "-" itself after a successful save.
  ''' </summary>
  Public Sub belirle_vazgec()
    btnyeni.Enabled = True
    cmm_yeni.Enabled = True
    btnkaydet.Enabled = False
    cmm_kaydet.Enabled = False
    cmm_sil.Enabled = False
    cmm_duzelt.Enabled = False
    cmm_vazgec.Enabled = False
    btnvazgec.Enabled = False
    GroupSet1.Enabled = False
  End Sub
  ''' <summary>
  ''' Resets the seven required-field labels to Label17's colour, undoing the red marking left by a
  ''' failed validation. It then clears the fields, unlocks the code and sale prices, and sets
  ''' lbldurum to "y" so that saving creates a new card.
  ''' </summary>
  Public Sub belirle_yeni()
    Me.Width = 575
    Label2.ForeColor = Label17.ForeColor
    Label4.ForeColor = Label17.ForeColor
    Label20.ForeColor = Label17.ForeColor
    Label8.ForeColor = Label17.ForeColor
    Label7.ForeColor = Label17.ForeColor
    Label13.ForeColor = Label17.ForeColor
    Label12.ForeColor = Label17.ForeColor
    GroupSet1.Enabled = True
    btnyeni.Enabled = False
    cmm_yeni.Enabled = False
    btnkaydet.Enabled = True
    cmm_kaydet.Enabled = True
    cmm_sil.Enabled = False
    cmm_duzelt.Enabled = False
    cmm_vazgec.Enabled = True
    btnvazgec.Enabled = True
    texttemizle()
    Me.Text = "Akaryakıt Stok Kartı"
    tl_mesaj.Text = "İşlem Bekleniyor."
    txtkod.Enabled = True
    txtsatis2.Enabled = True
    txtsatis1.Enabled = True
    txtsatis3.Enabled = True
    lbldurum.Text = "y"
    Try
      cmbgrp.Focus()
    Catch ex As Exception
    End Try
  End Sub
  ''' <summary>
  ''' Clears only text boxes; the checkboxes, the group combo and lblgrpint keep their values.
  ''' </summary>
  Public Sub texttemizle()
    txtaciklama.Text = ""
    txtad.Text = ""
    txtdkesafet.Text = ""
    txtguncelalis.Text = ""
    txtkapasite.Text = ""
    txtkdv.Text = ""
    txtkod.Text = ""
    txtmiktarKG.Text = ""
    txtmiktarLT.Text = ""
    txtminmik.Text = ""
    txtmuhkod.Text = ""
    txtotokod.Text = ""
    txtotv.Text = ""
    txtozelkod.Text = ""
    txtprjkod.Text = ""
    txtsatis1.Text = ""
    txtsatis2.Text = ""
    txtsatis3.Text = ""
    txtskesafet.Text = ""
  End Sub
  Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
    Call belirle_yeni()
  End Sub
  Private Sub cmm_yeni_Click(sender As Object, e As EventArgs) Handles cmm_yeni.Click
    Call belirle_yeni()
  End Sub
  Private Sub btnvazgec_Click(sender As Object, e As EventArgs) Handles btnvazgec.Click
    Call belirle_vazgec()
  End Sub
  Private Sub cmm_vazgec_Click(sender As Object, e As EventArgs) Handles cmm_vazgec.Click
    Call belirle_vazgec()
  End Sub
  Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
    Call xmesaj(Me.Text, "Kapatıldı", False)
    Me.Close()
  End Sub
  ''' <summary>
  ''' Enter jumps past txtkod when the code is locked, as in edit mode; Escape closes the form.
  ''' </summary>
  Private Sub cmbgrp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbgrp.KeyPress
    If e.KeyChar = Chr(13) Then
      e.Handled = True
      If txtkod.Enabled = True Then
        txtkod.Focus()
      Else
        txtotokod.Focus()
      End If
    ElseIf e.KeyChar = Chr(27) Then
      e.Handled = True
      Me.Close()
    End If
  End Sub
  ''' <summary>
  ''' Enter chain: cmbgrp, txtkod, txtotokod, txtad, txtaciklama, txtozelkod, txtmuhkod,
  ''' txtkapasite, txtskesafet, txtminmik, txtotv, txtprjkod, txtkdv, then the three sale prices,
  ''' and finally btnkaydet.
  ''' </summary>
  Private Sub txtkod_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtkod.KeyPress
    If e.KeyChar = Chr(13) Then
      e.Handled = True
      txtotokod.Focus()
    End If
  End Sub
  Private Sub txtotokod_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtotokod.KeyPress
    If e.KeyChar = Chr(13) Then
      e.Handled = True
      txtad.Focus()
    End If
  End Sub
  Private Sub txtad_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtad.KeyPress
    If e.KeyChar = Chr(13) Then
      e.Handled = True
      txtaciklama.Focus()
    End If
  End Sub
  Private Sub txtaciklama_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtaciklama.KeyPress
    If e.KeyChar = Chr(13) Then
      e.Handled = True
      txtozelkod.Focus()
    End If
  End Sub
  Private Sub txtozelkod_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtozelkod.KeyPress
    If e.KeyChar = Chr(13) Then
      e.Handled = True
      txtmuhkod.Focus()
    End If
  End Sub
  Private Sub txtmuhkod_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtmuhkod.KeyPress
    If e.KeyChar = Chr(13) Then
      e.Handled = True
      txtkapasite.Focus()
    End If
  End Sub
  Private Sub txtkapasite_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtkapasite.KeyPress
    If e.KeyChar = Chr(13) Then
      e.Handled = True
      txtskesafet.Focus()
    End If
    ' Numeric filter: any key other than a digit, backspace or comma is swallowed. Enter is not a
    ' digit, so it is marked handled here as well, after focus has already moved.
    If Not Char.IsDigit(e.KeyChar) Then
      If Not e.KeyChar = Chr(8) Then
        If Not e.KeyChar = "," Then
          e.Handled = True
        End If
      End If
    End If
  End Sub
  Private Sub txtskesafet_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtskesafet.KeyPress
    If e.KeyChar = Chr(13) Then
      e.Handled = True
      txtminmik.Focus()
    End If
    If Not Char.IsDigit(e.KeyChar) Then
      If Not e.KeyChar = Chr(8) Then
        If Not e.KeyChar = "," Then
          e.Handled = True
        End If
      End If
    End If
  End Sub
  Private Sub txtminmik_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtminmik.KeyPress
    If e.KeyChar = Chr(13) Then
      e.Handled = True
      txtotv.Focus()
    End If
    If Not Char.IsDigit(e.KeyChar) Then
      If Not e.KeyChar = Chr(8) Then
        If Not e.KeyChar = "," Then
          e.Handled = True
        End If
      End If
    End If
  End Sub
  Private Sub txtotv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtotv.KeyPress
    If e.KeyChar = Chr(13) Then
      e.Handled = True
      txtprjkod.Focus()
    End If
    If Not Char.IsDigit(e.KeyChar) Then
      If Not e.KeyChar = Chr(8) Then
        If Not e.KeyChar = "," Then
          e.Handled = True
        End If
      End If
    End If
  End Sub
  Private Sub txtprjkod_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtprjkod.KeyPress
    If e.KeyChar = Chr(13) Then
      e.Handled = True
      txtkdv.Focus()
    End If
  End Sub
  ''' <summary>
  ''' From the VAT field, focus goes to the first sale price only when it is enabled (new mode);
  ''' otherwise it goes straight to save.
  ''' </summary>
  Private Sub txtkdv_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtkdv.KeyPress
    If e.KeyChar = Chr(13) Then
      e.Handled = True
      If txtsatis1.Enabled = True Then
        txtsatis1.Focus()
      Else
        btnkaydet.Focus()
      End If
    End If
    If Not Char.IsDigit(e.KeyChar) Then
      If Not e.KeyChar = Chr(8) Then
        If Not e.KeyChar = "," Then
          e.Handled = True
        End If
      End If
    End If
  End Sub
  Private Sub txtguncelalis_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtguncelalis.KeyPress
    If e.KeyChar = Chr(13) Then
      e.Handled = True
      txtsatis1.Focus()
    End If
  End Sub
  Private Sub txtsatis1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtsatis1.KeyPress
    If e.KeyChar = Chr(13) Then
      e.Handled = True
      txtsatis2.Focus()
    End If
    If Not Char.IsDigit(e.KeyChar) Then
      If Not e.KeyChar = Chr(8) Then
        If Not e.KeyChar = "," Then
          e.Handled = True
        End If
      End If
    End If
  End Sub
  Private Sub txtsatis2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtsatis2.KeyPress
    If e.KeyChar = Chr(13) Then
      e.Handled = True
      txtsatis3.Focus()
    End If
    If Not Char.IsDigit(e.KeyChar) Then
      If Not e.KeyChar = Chr(8) Then
        If Not e.KeyChar = "," Then
          e.Handled = True
        End If
      End If
    End If
  End Sub
  Private Sub txtsatis3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtsatis3.KeyPress
    If e.KeyChar = Chr(13) Then
      e.Handled = True
      btnkaydet.Focus()
    End If
    If Not Char.IsDigit(e.KeyChar) Then
      If Not e.KeyChar = Chr(8) Then
        If Not e.KeyChar = "," Then
          e.Handled = True
        End If
      End If
    End If
  End Sub
  ''' <summary>
  ''' Validation runs in a fixed order after texttrim(Me). First come the seven required fields:
  ''' code, name, group, capacity, skesafet, VAT and sale price 1. Any blank one paints the labels
  ''' red and stops. Next the reserved codes nkt/NKT/Nakit are rejected.
  ''' </summary>
  Public Sub kayitislemler()
    Call texttrim(Me)
    If txtkod.Text = "" Or txtad.Text = "" Or cmbgrp.Text = "" Or txtkapasite.Text = "" Or txtskesafet.Text = "" Or txtkdv.Text = "" Or txtsatis1.Text = "" Then
      MsgBox("Zorunlu Alanları Doldurunuz !", MsgBoxStyle.Exclamation)
      Label2.ForeColor = Color.Red
      Label4.ForeColor = Color.Red
      Label20.ForeColor = Color.Red
      Label8.ForeColor = Color.Red
      Label7.ForeColor = Color.Red
      Label13.ForeColor = Color.Red
      Label12.ForeColor = Color.Red
      Exit Sub
    End If
    If txtkod.Text = "nkt" Or txtkod.Text = "NKT" Or txtkod.Text = "Nakit" Then
      MsgBox("Geçersiz Kod !", MsgBoxStyle.Exclamation)
      Exit Sub
    End If
    ' Optional fields get defaults: "-" for texts, 500 for minimum quantity, 0 for ÖTV and project
    ' code. Sale price 2 copies 1 before 3 copies 2. For example, with only satis1 = 45,50
    ' entered, both 2 and 3 become 45,50.
    If txtotokod.Text = "" Then txtotokod.Text = "-"
    If txtaciklama.Text = "" Then txtaciklama.Text = "-"
    If txtozelkod.Text = "" Then txtozelkod.Text = "-"
    If txtmuhkod.Text = "" Then txtmuhkod.Text = "-"
    If txtminmik.Text = "" Then txtminmik.Text = "500"
    If txtotv.Text = "" Then txtotv.Text = "0"
    If txtprjkod.Text = "" Then txtprjkod.Text = "0"
    If txtsatis2.Text = "" Then txtsatis2.Text = txtsatis1.Text
    If txtsatis3.Text = "" Then txtsatis3.Text = txtsatis2.Text
    xsahplk = 0
    xwebary = 0
    xbrmfdg = 0
    xnegsev = 0
    If chkbf.Checked = True Then xbrmfdg = 1
    If chkks.Checked = True Then xnegsev = 1
    If chkwe.Checked = True Then xwebary = 1
    If chkyk.Checked = True Then xsahplk = 1
    ' The code "0" is rejected only after the defaults have been applied.
    If txtkod.Text = "0" Then
      MsgBox("Geçersiz Kod !", MsgBoxStyle.Exclamation)
      Exit Sub
    End If
    ' Disabled to block a second click while saving. Inside this method it is re-enabled only on
    ' the duplicate-name path.
    btnkaydet.Enabled = False
    If lbldurum.Text = "y" Then
      ' A name lookup returning a code longer than one character is treated as the name already
      ' being in use.
      gelenkod = get_AKRstokkod_addan(txtad.Text)
      If Len(gelenkod) > 1 Then
        MsgBox("Bu Stok Adı daha önce kullanılmış !", MsgBoxStyle.Exclamation)
        btnkaydet.Enabled = True
        Exit Sub
      End If
      save_akarstok(cmbgrp.Text, txtkod.Text, txtad.Text, txtaciklama.Text, txtskesafet.Text, txtkdv.Text, txtsatis1.Text, txtsatis2.Text, txtsatis3.Text, txtkapasite.Text, txtminmik.Text, txtotokod.Text, txtozelkod.Text, txtmuhkod.Text, txtotv.Text, xsahplk, xwebary, xbrmfdg, xnegsev, lblgrpint.Text, txtprjkod.Text)
      ' int_akrkayit1 is read as the result of the save call; 0 means the save failed.
      If int_akrkayit1 = 0 Then
        MsgBox("Kayıt Başarısız !" + vbNewLine + "Hata Log Dosyasını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation)
        Exit Sub
      End If
      MsgBox("Kayıt Başarılı !", MsgBoxStyle.Information)
      lbldurum.Text = "-"
      belirle_vazgec()
      ' Refreshes the list form only if it is open, so a closed list is not forced to load.
      If frm_akrliste.Visible = True Then
        frm_akrliste.listeyukle()
      End If
    ElseIf lbldurum.Text = "d" Then
      ' The edit call has no price arguments; sale and purchase prices are untouched when editing.
      edit_akarstok(cmbgrp.Text, txtkod.Text, txtad.Text, txtaciklama.Text, txtskesafet.Text, txtkdv.Text, txtkapasite.Text, txtminmik.Text, txtotokod.Text, txtozelkod.Text, txtmuhkod.Text, txtotv.Text, xsahplk, xwebary, xbrmfdg, xnegsev, lblgrpint.Text, txtprjkod.Text)
      If int_akrkayit1 = 0 Then
        MsgBox("Kayıt Başarısız !" + vbNewLine + "Hata Log Dosyasını İnceleyebilirsiniz.", MsgBoxStyle.Exclamation)
        Exit Sub
      End If
      MsgBox("Kayıt Başarılı !", MsgBoxStyle.Information)
      lbldurum.Text = "-"
      belirle_vazgec()
      If frm_akrliste.Visible = True Then
        frm_akrliste.listeyukle()
      End If
    End If
  End Sub
  Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
    Call kayitislemler()
  End Sub
  ''' <summary>
  ''' Only in new mode, leaving a non-empty group combo pre-fills density, VAT, minimum quantity and
  ''' group id from that group.
  ''' </summary>
  Private Sub cmbgrp_LostFocus(sender As Object, e As EventArgs) Handles cmbgrp.LostFocus
    If lbldurum.Text = "y" Then
      If cmbgrp.Text = "" Then Exit Sub
      Call grupbilgioku()
    End If
  End Sub
  ''' <summary>
  ''' Reads the first row for the selected group. If no row exists, Read returns False, Item throws,
  ''' and the error goes to xmesaj. Multiplying by 1 converts the text to a number and back, so
  ''' "0,7500" shows as "0,75" in a comma-decimal culture. An empty value throws instead. lblgrpint
  ''' keeps the group id passed to save and edit.
  ''' </summary>
  Public Sub grupbilgioku()
    Try
      DBFA1.ConnectionString = MDI1.lblstrCN.Text
      CmdFA1.Connection = DBFA1
      DBFA1.Open()
      CmdFA1.CommandText = "Select * From tbl_akrgrp where akr_grp = @akr_grp"
      CmdFA1.Parameters.Clear()
      CmdFA1.Parameters.AddWithValue("@akr_grp", cmbgrp.Text)
      ReadFA1 = CmdFA1.ExecuteReader
      ReadFA1.Read()
      txtskesafet.Text = ReadFA1.Item("kesafet").ToString * 1
      txtkdv.Text = ReadFA1.Item("kdv").ToString * 1
      txtminmik.Text = ReadFA1.Item("minsvy").ToString * 1
      lblgrpint.Text = ReadFA1.Item("grpint").ToString
      DBFA1.Close()
    Catch ex As Exception
      xmesaj(Me.Text, "ERR " + Err.Description, False)
      DBFA1.Close()
    End Try
  End Sub
  ''' <summary>
  ''' Adds one month row: the month name, a "0" sales placeholder, and the month number used later
  ''' as the query key. It relies on ingCount equalling the current row count.
  ''' </summary>
  Public Sub satda_ayekle(ayy_ As String, aysira_ As String)
    lvsatda.Items.Add(ayy_, 1)
    lvsatda.Items(ingCount).SubItems.Add("0")
    lvsatda.Items(ingCount).SubItems.Add(aysira_)
    ingCount += 1
  End Sub
  ''' <summary>
  ''' Fills lvted from two sources in turn while sharing ingCount. First come this branch's invoice
  ''' lines for the code, ordered by invoice date and shaded light yellow. Then come rows from
  ''' tbl_akrted placed in the same three columns. The branch id from MDI1.lb_sube is converted to a
  ''' number and joined into the SQL; the stock code is a parameter.
  ''' </summary>
  Public Sub tedarikcigoster()
    lvted.Items.Clear()
    ingCount = 0
    Try
      DBFA2.ConnectionString = MDI1.lblstrCN.Text
      CmdFA2.Connection = DBFA2
      DBFA2.Open()
      CmdFA2.CommandText = "Select * From tbl_ftrakrald WHERE sbid =" & MDI1.lb_sube.Text * 1 & " and stokkod = @stokkod order by faturatarih"
      CmdFA2.Parameters.Clear()
      CmdFA2.Parameters.AddWithValue("@stokkod", txtkod.Text)
      ReadFA2 = CmdFA2.ExecuteReader
      While ReadFA2.Read
        ' Substring(0, 10) keeps the first ten characters of the date text. A shorter value
        ' throws, which ends the loop and leaves the rows added so far.
        lvted.Items.Add(ReadFA2.Item("faturatarih").ToString.Substring(0, 10), 1)
        lvted.Items(ingCount).SubItems.Add(ReadFA2.Item("chad").ToString)
        lvted.Items(ingCount).SubItems.Add(paraformat(ReadFA2.Item("birimfiyat").ToString, "3", False))
        lvted.Items(ingCount).BackColor = Color.LightYellow
        ingCount += 1
      End While
      DBFA2.Close()
    Catch ex As Exception
      xmesaj(Me.Text, "ERR " + Err.Description, False)
      DBFA2.Close()
    End Try
    Try
      DBFA3.ConnectionString = MDI1.lblstrCN.Text
      CmdFA3.Connection = DBFA3
      DBFA3.Open()
      CmdFA3.CommandText = "Select * From tbl_akrted WHERE sbid =" & MDI1.lb_sube.Text * 1 & " and stk_kod = @stk_kod"
      CmdFA3.Parameters.Clear()
      CmdFA3.Parameters.AddWithValue("@stk_kod", txtkod.Text)
      ReadFA3 = CmdFA3.ExecuteReader
      While ReadFA3.Read
        lvted.Items.Add(ReadFA3.Item("tedtel").ToString.Substring(0, 10), 1)
        lvted.Items(ingCount).SubItems.Add(ReadFA3.Item("tedad").ToString)
        ' The third column takes tedgsm converted to a number, so a non-numeric value throws and
        ' stops this second part.
        lvted.Items(ingCount).SubItems.Add(paraformat((ReadFA3.Item("tedgsm").ToString * 1), "3", False))
        ingCount += 1
      End While
      DBFA3.Close()
    Catch ex As Exception
      xmesaj(Me.Text, "ERR " + Err.Description, False)
      DBFA3.Close()
    End Try
    ' Scrolls to the last row. With an empty list the index is -1 and the exception is swallowed.
    Try
      lvted.Items(ingCount - 1).EnsureVisible()
    Catch ex As Exception
    End Try
  End Sub
  ''' <summary>
  ''' Lists price changes for this branch and code by date: the date, sale 1, sale 2, purchase price
  ''' and margin percent.
  ''' </summary>
  Public Sub fiyatdegisgoster()
    lvfiyat.Items.Clear()
    ingCount = 0
    Try
      DBFA5.ConnectionString = MDI1.lblstrCN.Text
      CmdFA5.Connection = DBFA5
      DBFA5.Open()
      CmdFA5.CommandText = "Select * From tbl_akrftarih WHERE sbid =" & MDI1.lb_sube.Text * 1 & " and kod = @kod order by tarih"
      CmdFA5.Parameters.Clear()
      CmdFA5.Parameters.AddWithValue("@kod", txtkod.Text)
      ReadFA5 = CmdFA5.ExecuteReader
      While ReadFA5.Read
        lvfiyat.Items.Add(ReadFA5.Item("tarih").ToString.Substring(0, 10), 1)
        lvfiyat.Items(ingCount).SubItems.Add(paraformat(ReadFA5.Item("satis1").ToString, "3", False))
        lvfiyat.Items(ingCount).SubItems.Add(paraformat(ReadFA5.Item("satis2").ToString, "3", False))
        lvfiyat.Items(ingCount).SubItems.Add(paraformat(ReadFA5.Item("alis").ToString, "3", False))
        satirsat = ReadFA5.Item("satis1").ToString
        satiral = ReadFA5.Item("alis").ToString
        ' rakamkontrol returning 0 is taken to mean non-numeric text, which is replaced by "0".
        mm = rakamkontrol(satirsat, False)
        If mm = 0 Then
          satirsat = "0"
        End If
        mm = rakamkontrol(satiral, False)
        If mm = 0 Then
          satiral = "0"
        End If
        ' Margin is satis1 × 100 / alis − 100. For example, sale 45 and purchase 40 give 4500 / 40
        ' − 100 = 12,5. If either price is 0, the margin is shown as 0, which also avoids dividing
        ' by zero.
        If ((satiral * 1) = 0) Or ((satirsat * 1) = 0) Then
          satirkar = "0"
        Else
          satirkar = satirsat * 100 / satiral * 1 - 100
        End If
        lvfiyat.Items(ingCount).SubItems.Add(paraformat(satirkar, "2", False))
        ingCount += 1
      End While
      DBFA5.Close()
    Catch ex As Exception
      xmesaj(Me.Text, "ERR " + Err.Description, False)
      DBFA5.Close()
    End Try
    Try
      lvfiyat.Items(ingCount - 1).EnsureVisible()
    Catch ex As Exception
    End Try
  End Sub
  ''' <summary>
  ''' Flags and checkboxes are cleared first so a card missing from the table does not inherit the
  ''' previous card's ticks. The reader takes only the first row for the code. Bit columns become
  ''' "True" or "False" through ToString and are compared as text.
  ''' </summary>
  Public Sub kartbilgigoster()
    xsahplk = 0
    xwebary = 0
    xbrmfdg = 0
    xnegsev = 0
    chkbf.Checked = False
    chkks.Checked = False
    chkwe.Checked = False
    chkyk.Checked = False
    Try
      DBFA4.ConnectionString = MDI1.lblstrCN.Text
      CmdFA4.Connection = DBFA4
      DBFA4.Open()
      CmdFA4.CommandText = "Select * From tbl_akrstk where stk_kod = @stk_kod"
      CmdFA4.Parameters.Clear()
      CmdFA4.Parameters.AddWithValue("@stk_kod", txtkod.Text)
      ReadFA4 = CmdFA4.ExecuteReader
      ReadFA4.Read()
      txtotokod.Text = ReadFA4.Item("oto_kod").ToString
      gelengrup = ReadFA4.Item("akr_grp").ToString
      txtaciklama.Text = ReadFA4.Item("aciklama").ToString
      txtozelkod.Text = ReadFA4.Item("ozelkod1").ToString
      txtmuhkod.Text = ReadFA4.Item("ozelkod2").ToString
      ' Capacity, density, minimum quantity and dkesafet go through "* 1" to normalise numeric
      ' text. Quantities and ÖTV are formatted by paraformat with two decimals.
      txtkapasite.Text = ReadFA4.Item("tnkkapasite").ToString * 1
      txtskesafet.Text = ReadFA4.Item("skesafet").ToString * 1
      txtminmik.Text = ReadFA4.Item("min_miktar").ToString * 1
      txtotv.Text = paraformat(ReadFA4.Item("birimotv").ToString, "2", True)
      txtprjkod.Text = ReadFA4.Item("prjkod").ToString
      txtkdv.Text = ReadFA4.Item("aliskdv").ToString
      txtguncelalis.Text = ReadFA4.Item("alisfiyat").ToString
      txtsatis1.Text = ReadFA4.Item("satisfiyat1").ToString
      txtsatis2.Text = ReadFA4.Item("satisfiyat2").ToString
      txtsatis3.Text = ReadFA4.Item("satisfiyat3").ToString
      txtmiktarLT.Text = paraformat(ReadFA4.Item("miktar_lt").ToString, "2", True)
      txtdkesafet.Text = ReadFA4.Item("dkesafet").ToString * 1
      txtmiktarKG.Text = paraformat(ReadFA4.Item("miktar_kg").ToString, "2", True)
      If ReadFA4.Item("brmfdg").ToString = "True" Then chkbf.Checked = True
      If ReadFA4.Item("negsev").ToString = "True" Then chkks.Checked = True
      If ReadFA4.Item("webary").ToString = "True" Then chkwe.Checked = True
      If ReadFA4.Item("sahplk").ToString = "True" Then chkyk.Checked = True
      DBFA4.Close()
    Catch ex As Exception
      xmesaj(Me.Text, "ERR " + Err.Description, False)
      DBFA4.Close()
    End Try
    ' The group is applied after the connection is closed. If assigning it fails, the user is
    ' warned and the combo falls back to its first item.
    Try
      cmbgrp.Text = gelengrup
    Catch ex As Exception
      MsgBox("Grup Bilgisi Artık Geçersiz !", MsgBoxStyle.Exclamation, gelengrup)
      Try
        cmbgrp.SelectedIndex = 0
      Catch ex1 As Exception
      End Try
    End Try
  End Sub
  ''' <summary>
  ''' Builds the twelve month rows first and calls DoEvents so they appear before the per-month
  ''' queries. It then fills column 1 of each row by calling ver_akrsatis_donem with the code and
  ''' the month number "01" to "12".
  ''' </summary>
  Public Sub donemsatisgoster()
    lvsatda.Items.Clear()
    ingCount = 0
    Call satda_ayekle("Ocak", "01")
    Call satda_ayekle("Şubat", "02")
    Call satda_ayekle("Mart", "03")
    Call satda_ayekle("Nisan", "04")
    Call satda_ayekle("Mayıs", "05")
    Call satda_ayekle("Haziran", "06")
    Call satda_ayekle("Temmuz", "07")
    Call satda_ayekle("Ağustos", "08")
    Call satda_ayekle("Eylül", "09")
    Call satda_ayekle("Ekim", "10")
    Call satda_ayekle("Kasım", "11")
    Call satda_ayekle("Aralık", "12")
    Application.DoEvents()
    For n As Integer = 0 To lvsatda.Items.Count - 1
      lvsatda.Items(n).SubItems.Item(1).Text = ver_akrsatis_donem(txtkod.Text, lvsatda.Items(n).SubItems.Item(2).Text)
    Next
  End Sub
  ''' <summary>
  ''' Escape while the new button has focus closes the form.
  ''' </summary>
  Private Sub btnyeni_KeyPress(sender As Object, e As KeyPressEventArgs) Handles btnyeni.KeyPress
    If e.KeyChar = Chr(27) Then
      e.Handled = True
      Close()
    End If
  End Sub
  Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
    donemsatisgoster()
  End Sub
  Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
    tedarikcigoster()
  End Sub
  Private Sub cmm_kaydet_Click(sender As Object, e As EventArgs) Handles cmm_kaydet.Click
    Call kayitislemler()
  End Sub
  Private Sub cmm_duzelt_Click(sender As Object, e As EventArgs) Handles cmm_duzelt.Click
    ' Editing needs a loaded card; an empty code or "0" does nothing.
    If txtkod.Text = "" Or txtkod.Text = "0" Then Exit Sub
    Call belirle_duzelt()
  End Sub
  Private Sub cmm_sil_Click(sender As Object, e As EventArgs) Handles cmm_sil.Click
    If txtkod.Text = "" Or txtkod.Text = "0" Then Exit Sub
    ' The password typed in Dialog1 is read before the dialog is disposed; a cancelled dialog
    ' leaves strnumber empty.
    If Dialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
      strnumber = Dialog1.txtsifre.Text
    Else
      strnumber = ""
    End If
    Dialog1.Dispose()
    ' After the password matches MDI1.lblyetsifre and the user confirms, the card's movements and
    ' meter definitions are counted. Non-numeric counts are taken as 0, and any count above 0
    ' blocks the delete and reports both numbers.
    If strnumber = MDI1.lblyetsifre.Text Then
      ans = MsgBox("Stok Kartı : " + txtad.Text + " Silinsin mi ? ", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
      If ans = vbNo Then Exit Sub
      sayhrk = ver_Stokhrksayi(txtkod.Text, True)
      saysyc = ver_akrSayacSayi(txtkod.Text)
      mm = rakamkontrol(sayhrk, False)
      If mm = 0 Then
        sayhrk = "0"
      End If
      mm = rakamkontrol(saysyc, False)
      If mm = 0 Then
        saysyc = "0"
      End If
      If ((saysyc * 1) > 0) Or ((sayhrk * 1) > 0) Then
        MsgBox("Bu Stok Kartına Bağlı, " + vbNewLine + sayhrk + " Adet Hareket," + vbNewLine + saysyc + " Adet Sayaç Tanımı mevcut.", MsgBoxStyle.Exclamation, "Silme Başarısız !")
        Exit Sub
      End If
      ' After deleting, the open list is refreshed and this form closes, because it no longer has
      ' a card to show.
      delete_akrstok(txtkod.Text)
      If frm_akrliste.Visible = True Then
        frm_akrliste.listeyukle()
      End If
      Me.Close()
    Else
      MsgBox("Geçersiz Şifre")
    End If
  End Sub
  ''' <summary>
  ''' In new mode, typing the first sale price mirrors it into prices 2 and 3. In edit mode those
  ''' boxes are locked and left alone.
  ''' </summary>
  Private Sub txtsatis1_TextChanged(sender As Object, e As EventArgs) Handles txtsatis1.TextChanged
    If lbldurum.Text = "y" Then
      txtsatis2.Text = txtsatis1.Text
      txtsatis3.Text = txtsatis1.Text
    End If
  End Sub
End Class
