' Edits the two sale prices of a stock item found by barcode. Leaving the barcode box runs a
' lookup on the connection conS that fills the stock code, name, purchase price, VAT and both sale
' prices. Save checks those values and passes them to push_emtstok_fiyat. The form switches
' between an idle state (xacilisset) and an editing state (xyeniset), and the New button clears
' the fields before entering the editing state. Pressing Enter moves focus from the barcode to
' price 1, then to price 2, then to Save.
Imports System.Data.SqlClient
Imports System.IO
Public Class frm_emtbarkFiyat
    Private Sub frm_emtbarkFiyat_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Width = 355
        Me.Height = 288
        ' Only the fields are cleared here. The buttons and groups keep their starting enabled
        ' state until New or Save changes it.
        texttemizle()
    End Sub
    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı !", False)
        Me.Close()
    End Sub

    ''' <summary>
    ''' The focus call is wrapped so that a failure to focus cannot stop the form from entering the
    ''' editing state.
    ''' </summary>
    Public Sub xyeniset()

        btnkaydet.Enabled = True
        btnyeni.Enabled = False
        GroupSet1.Enabled = True
        GroupSet2.Enabled = True
        Try
            txtbarkod.Focus()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' This is the reverse of xyeniset. It is called after a successful save, so nothing can be
    ''' edited again until New is pressed.
    ''' </summary>
    Public Sub xacilisset()
        btnkaydet.Enabled = False
        btnyeni.Enabled = True
        GroupSet1.Enabled = False
        GroupSet2.Enabled = False
    End Sub
    Public Sub texttemizle()
        txtbarkod.Text = ""
        txtfiyat1.Text = ""
        txtfiyat2.Text = ""
        lblurunad.Text = ""
        lblstkkod.Text = ""
    End Sub
    Private Sub txtbarkod_GotFocus(sender As Object, e As EventArgs) Handles txtbarkod.GotFocus
        tl_mesaj.Text = "Barkod Okutunuz.."
    End Sub
    Private Sub txtbarkod_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtbarkod.KeyPress
        ' Moving focus away on Enter raises LostFocus, which runs the stock lookup before price 1
        ' is reached.
        If e.KeyChar = CChar(ChrW(Keys.Enter)) Then
            e.Handled = True : txtfiyat1.Focus()
        ElseIf e.KeyChar = CChar(ChrW(Keys.Escape)) Then
            e.Handled = True : xmesaj(Me.Text, "Kapatıldı !", False) : Me.Close()
        End If
        ' Only digits, Backspace and comma get through. For example, "5" is accepted and "." is
        ' blocked, so decimals must be typed with a comma.
        If Not Char.IsDigit(e.KeyChar) Then If Not e.KeyChar = ControlChars.Back Then If Not e.KeyChar = "," Then e.Handled = True
    End Sub
    Private Sub txtfiyat1_GotFocus(sender As Object, e As EventArgs) Handles txtfiyat1.GotFocus
        tl_mesaj.Text = "Satış fiyatı-1 giriniz..."
    End Sub
    Private Sub txtfiyat1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtfiyat1.KeyPress
        If e.KeyChar = CChar(ChrW(Keys.Enter)) Then
            e.Handled = True : txtfiyat2.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then If Not e.KeyChar = ControlChars.Back Then If Not e.KeyChar = "," Then e.Handled = True
    End Sub
    Private Sub txtfiyat2_GotFocus(sender As Object, e As EventArgs) Handles txtfiyat2.GotFocus
        tl_mesaj.Text = "Satış fiyatı-2 giriniz..."
    End Sub
    Private Sub txtfiyat2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtfiyat2.KeyPress
        If e.KeyChar = CChar(ChrW(Keys.Enter)) Then
            e.Handled = True : btnkaydet.Focus()
        End If
        If Not Char.IsDigit(e.KeyChar) Then If Not e.KeyChar = ControlChars.Back Then If Not e.KeyChar = "," Then e.Handled = True
    End Sub
    Private Sub txtbarkod_LostFocus(sender As Object, e As EventArgs) Handles txtbarkod.LostFocus
        tl_mesaj.Text = "İşlem Bekleniyor..."
        ' An empty barcode skips the lookup, so focus can pass through the box without showing an
        ' error.
        If txtbarkod.Text <> "" Then stokbilgialbark()
    End Sub
    Public Sub stokbilgialbark()
        Try
            cmd2S = New SqlCommand("Select * From tbl_emtstk where barkod = @barkod", conS)
            cmd2S.Parameters.AddWithValue("@barkod", txtbarkod.Text)
            dread2S = cmd2S.ExecuteReader()
            ' If no row matches, reading a column throws, which jumps to the Catch block.
            dread2S.Read()
            lblstkkod.Text = dread2S!stk_kod.ToString
            lblurunad.Text = dread2S!stk_ad.ToString
            txtfiyat1.Text = paraformat(dread2S!satisfiyat1.ToString, "2", True)
            txtfiyat2.Text = paraformat(dread2S!satisfiyat2.ToString, "2", True)
            lblalfiyat.Text = paraformat(dread2S!alisfiyat.ToString, "2", True)
            ' Multiplying by 1 turns the stored VAT text into a number before it is shown.
            lblkdv.Text = dread2S!aliskdv.ToString * 1
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            ' Any failure clears the stock code, so Save refuses until a later lookup succeeds.
            lblstkkod.Text = "" : lblurunad.Text = "" : txtfiyat1.Text = "0" : txtfiyat2.Text = "0"
            lblalfiyat.Text = "0" : lblkdv.Text = "0"
            If dread2S IsNot Nothing Then dread2S.Close()
            If cmd2S IsNot Nothing Then cmd2S.Dispose()
            MsgBox("Stok Bulunamadı !" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, Me.Text)
        End Try
    End Sub
    Private Sub txtfiyat1_LostFocus(sender As Object, e As EventArgs) Handles txtfiyat1.LostFocus
        tl_mesaj.Text = "İşlem Bekleniyor..."
    End Sub
    Private Sub txtfiyat2_LostFocus(sender As Object, e As EventArgs) Handles txtfiyat2.LostFocus
        tl_mesaj.Text = "İşlem Bekleniyor..."
    End Sub
    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        ' The stock code is filled only by a successful lookup, so this check means a lookup must
        ' have succeeded first.
        If lblstkkod.Text = "" Or lblstkkod.Text = "0" Then MsgBox("Stok Seçimi !", MsgBoxStyle.Exclamation, ) : Exit Sub
        If txtbarkod.Text = "" Then MsgBox("Barkod Okutunuz..") : Exit Sub
        ' A result of 0 from rakamkontrol rejects the price.
        mm = rakamkontrol(txtfiyat1.Text, False)
        If mm = 0 Then MsgBox("Geçersiz Satış-1", MsgBoxStyle.Exclamation, ) : Exit Sub
        mm = rakamkontrol(txtfiyat2.Text, False)
        If mm = 0 Then MsgBox("Geçersiz Satış-1", MsgBoxStyle.Exclamation, ) : Exit Sub
        ' The cost check runs only when this file is absent. For example, with a purchase price of
        ' 10, a price 1 of 9 is rejected; when the file exists, it is accepted.
        If File.Exists("C:\Ati\IXVOZA\ATI\stm.txt") = False Then
            If txtfiyat1.Text * 1 < lblalfiyat.Text * 1 Then MsgBox("Geçersiz Satış-1", MsgBoxStyle.Exclamation, "Maliyet Altı") : Exit Sub
            If txtfiyat2.Text * 1 < lblalfiyat.Text * 1 Then MsgBox("Geçersiz Satış-1", MsgBoxStyle.Exclamation, "Maliyet Altı") : Exit Sub
        End If
        ' The inputs are locked before the save call so the values cannot change while it runs.
        btnkaydet.Enabled = False : GroupSet1.Enabled = False : GroupSet2.Enabled = False
        push_emtstok_fiyat(lblstkkod.Text, False, lblalfiyat.Text, txtfiyat1.Text, txtfiyat2.Text, lblkdv.Text, "0")
        xacilisset() : MsgBox("Kayıt Başarılı !")
    End Sub
    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        ' The fields are cleared before editing is enabled, so values from the previous item are
        ' not carried over.
        texttemizle()
        xyeniset()
    End Sub

    Private Sub txtbarkod_TextChanged(sender As Object, e As EventArgs) Handles txtbarkod.TextChanged

    End Sub
End Class
