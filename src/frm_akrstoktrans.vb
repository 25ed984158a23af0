' A Windows form that records a stock transfer between two rows of tbl_akrstk, read over the
' shared connection conS. Loading fills both combo boxes and puts the form in its idle state, and
' the new buttons unlock the entry group. Saving goes through kayitislemler. It first refreshes
' both stocks' labels through stokbilgial, because every later check reads those labels rather
' than the combo text. If all checks pass, it calls xakarhrk twice, once per stock code, with the
' quantity in opposite argument slots and the same pair of generated ids in swapped order.
Imports System.Data.SqlClient

Public Class frm_akrstoktrans
    ''' <summary>
    ''' Filled once per save; each xakarhrk call receives both values, so the two rows written for
    ''' one transfer carry each other's id.
    ''' </summary>
    Dim ssid1, ssid2 As String
    Private Sub frm_akrstoktrans_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        xmesaj(Me.Text, "Kapatıldı.", False)
    End Sub
    Private Sub frm_akrstoktrans_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = 410
        Me.Height = 356
        xacilset()
        cmb_akrstokyukle(cmbalstok)
        cmb_akrstokyukle(cmbgonstok)
    End Sub
    ''' <summary>
    ''' Idle state, used on load, on cancel and after a successful save: entry is locked and only
    ''' the new actions are enabled.
    ''' </summary>
    Sub xacilset()
        GroupSet1.Enabled = False
        btnyeni.Enabled = True
        cmm_yeni.Enabled = True
        btnkaydet.Enabled = False
        cmm_kaydet.Enabled = False
        cmm_vazgec.Enabled = False
    End Sub
    Sub texttemizle()
        txtaciklama.Text = ""
        txtbelgeno.Text = ""
        txtmiktar.Text = ""
    End Sub
    ''' <summary>
    ''' Labels are reset to "0" so quantities from an earlier transfer do not stay visible before
    ''' the new stocks are looked up.
    ''' </summary>
    Sub xyeniset()
        texttemizle()
        GroupSet1.Enabled = True
        btnyeni.Enabled = False
        cmm_yeni.Enabled = False
        btnkaydet.Enabled = True
        cmm_kaydet.Enabled = True
        cmm_vazgec.Enabled = True
        lblalmiktar.Text = "0"
        lblgonmiktar.Text = "0"
        ' A failed focus change is swallowed so the form still opens for entry.
        Try
            dttarih.Focus()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cmm_vazgec_Click(sender As Object, e As EventArgs) Handles cmm_vazgec.Click
        texttemizle()
        xacilset()
    End Sub
    Private Sub btnyeni_Click(sender As Object, e As EventArgs) Handles btnyeni.Click
        xyeniset()
    End Sub
    Private Sub cmm_yeni_Click(sender As Object, e As EventArgs) Handles cmm_yeni.Click
        xyeniset()
    End Sub
    ''' <summary>
    ''' Enter moves focus along dttarih, txtbelgeno, txtaciklama, cmbgonstok, cmbalstok, txtmiktar
    ''' and finally btnkaydet; only this control closes the form on Escape.
    ''' </summary>
    Private Sub dttarih_KeyPress(sender As Object, e As KeyPressEventArgs) Handles dttarih.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtbelgeno.Focus()
        ElseIf e.KeyChar = ChrW(Keys.Escape) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub
    Private Sub txtbelgeno_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtbelgeno.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtaciklama.Focus()
        End If
    End Sub
    Private Sub txtaciklama_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtaciklama.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            cmbgonstok.Focus()
        End If
    End Sub
    Private Sub cmbgonstok_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbgonstok.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            cmbalstok.Focus()
        End If
    End Sub
    Private Sub cmbalstok_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbalstok.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            txtmiktar.Focus()
        End If
    End Sub
    Private Sub txtmiktar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtmiktar.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            btnkaydet.Focus()
        End If
        ' Only typed keys are filtered, allowing digits, backspace and the comma that the parse in
        ' kayitislemler expects as its decimal separator.
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(CInt(Keys.Back)) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    Private Sub btnkapat_Click(sender As Object, e As EventArgs) Handles btnkapat.Click
        Me.Close()
    End Sub
    Private Sub btnkaydet_Click(sender As Object, e As EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub
    Private Sub cmm_kaydet_Click(sender As Object, e As EventArgs) Handles cmm_kaydet.Click
        kayitislemler()
    End Sub
    Sub kayitislemler()
        Dim str1, str2 As String
        ' The time keeps hours and minutes only, so a TimeOfDay of 09:30:15 contributes "09:30".
        str1 = dttarih.Value.Date.ToString.Substring(0, 10)
        str2 = " "
        islemtarih = str1 & str2 & dtsaat.Value.TimeOfDay.ToString.Substring(0, 5)
        texttrim(Me)
        ' Looked up again here so the labels match the current combo text even if the LostFocus
        ' handlers never ran.
        If cmbgonstok.Text <> "" Then stokbilgial(cmbgonstok.Text, True)
        If cmbalstok.Text <> "" Then stokbilgial(cmbalstok.Text, False)
        If txtbelgeno.Text = "" Then txtbelgeno.Text = belgenoolustur()
        If txtaciklama.Text = "" Then txtaciklama.Text = "Stok Transferi"
        ' An empty code means a lookup failed, since stokbilgial clears both codes when it fails.
        If cmbalstok.Text = "" Or lblalstokkod.Text = "" Or cmbgonstok.Text = "" Or lblgonstokkod.Text = "" Then
            MsgBox("Gönderen / Alan Stok Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If lblalstokkod.Text = "0" Or lblgonstokkod.Text = "0" Then
            MsgBox("Gönderen / Alan Stok Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If lblalstokkod.Text = lblgonstokkod.Text Then
            MsgBox("Gönderen ve alan Stok Kartı Aynı !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim miktar_ As Decimal
        ' Accepts digits with a comma as the decimal separator: "12,5" parses as 12.5, while
        ' "12.5" and "-3" are rejected. miktar_ is only checked; the raw text is what gets stored.
        If Not Decimal.TryParse(txtmiktar.Text, Globalization.NumberStyles.AllowDecimalPoint, New Globalization.NumberFormatInfo With {.NumberDecimalSeparator = ","}, miktar_) Then
            MsgBox("Miktar Giriniz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If lblgongrup.Text <> lblalgrup.Text Then
            ans = MsgBox("Gönderen ve Alan Stok Grupları Farklı." & vbNewLine & "Yine de İşleme Devam Edilsin mi ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
            If ans = vbNo Then
                Exit Sub
            End If
        End If
        ' Saving is disabled before the writes, so a second click cannot post again while DoEvents
        ' pumps messages.
        btnkaydet.Enabled = False
        cmm_kaydet.Enabled = False
        GroupSet1.Enabled = False
        ssid1 = "STG" & sidolustur()
        ssid2 = "STA" & sidolustur()
        ' The first call takes the quantity as its sixth argument and the second call as its
        ' fifth. Both use the lblbfiyat price, which only the cmbgonstok lookup sets, and each
        ' group value is converted to a number by multiplying it by 1.
        xakarhrk(lblgonstokkod.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text,
    "0", txtmiktar.Text, "Stok Transferi", lblbfiyat.Text, "0",
    "0", lblbfiyat.Text, lblbfiyat.Text, "0",
    "AkrTransfer", ssid2, ssid1, "0", lblgongrpint.Text * 1, True, conS)
        Application.DoEvents()
        xakarhrk(lblalstokkod.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text,
      txtmiktar.Text, "0", "Stok Transferi", lblbfiyat.Text, "0",
     "0", lblbfiyat.Text, lblbfiyat.Text, "0",
      "AkrTransfer", ssid1, ssid2, "0", lblalgrpint.Text * 1, True, conS)
        MsgBox("Kayıt Başarılı !")
        ' An open list form is reloaded so it shows the new rows.
        If frm_akrliste.Visible Then frm_akrliste.listeyukle()
        xacilset()
    End Sub
    Private Sub cmbgonstok_LostFocus(sender As Object, e As EventArgs) Handles cmbgonstok.LostFocus
        If cmbgonstok.Text <> "" Then
            stokbilgial(cmbgonstok.Text, True)
        End If
    End Sub
    ''' <summary>
    ''' Fills one side's labels from the first row whose name matches. If no row matches, Read
    ''' returns false and Item throws, so the catch clears both codes and validation then rejects
    ''' the save.
    ''' </summary>
    Sub stokbilgial(stok_ As String, gonderenmi_ As Boolean)
        Try
            cmd2S = New SqlCommand("Select * From tbl_akrstk where stk_ad = @stk_ad", conS)
            cmd2S.Parameters.AddWithValue("@stk_ad", stok_)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            If gonderenmi_ = True Then
                lblgonstokkod.Text = dread2S.Item("stk_kod").ToString
                lblgongrup.Text = dread2S.Item("akr_grp").ToString
                lblgonmiktar.Text = paraformat(dread2S.Item("miktar_lt").ToString, "2", True)
                lblbfiyat.Text = paraformat(dread2S.Item("satisfiyat1").ToString, "3", False)
                lblgongrpint.Text = dread2S.Item("grpint").ToString
            Else
                lblalstokkod.Text = dread2S.Item("stk_kod").ToString
                lblalgrup.Text = dread2S.Item("akr_grp").ToString
                lblalmiktar.Text = paraformat(dread2S.Item("miktar_lt").ToString, "2", True)
                lblalgrpint.Text = dread2S.Item("grpint").ToString
            End If
            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblgonstokkod.Text = ""
            lblalstokkod.Text = ""
            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    Private Sub cmbalstok_LostFocus(sender As Object, e As EventArgs) Handles cmbalstok.LostFocus
        If cmbalstok.Text <> "" Then
            stokbilgial(cmbalstok.Text, False)
        End If
    End Sub
    Private Sub cmbgonstok_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbgonstok.SelectedIndexChanged

    End Sub
End Class
