''' <summary>
''' Records a credit-card collection from a counterparty, taken from one of two lists, through a POS
''' bank account and a POS criterion. Enter moves focus from field to field in a fixed order. When a
''' field loses focus, its handler looks up the chosen name in tbl_chmst or tbl_prsmst, tbl_bnkhsp
''' and tbl_bnkposdkrt, and writes codes, balances, due days and commission percent into labels;
''' those labels are the form's working state. kayitislemler checks the labels, works out commission
''' and due date, writes the bank movement, then the commission expense and the counterparty
''' movement, all tied by ssid1, and can then print a receipt. xyeniset and xacilisset switch the
''' form between editing and idle.
''' </summary>
Public Class frm_bnkkktislem
    ''' <summary>
    ''' Due date of the collection, set in kayitislemler to the picked transaction date plus the day
    ''' count in lblvade.
    ''' </summary>
    Private islemvade As Date
    ''' <summary>
    ''' Identifier made on each save with the "BKT" prefix. It is passed to every write of that save
    ''' and later to the receipt, so it stays valid until the next save.
    ''' </summary>
    Private ssid1 As String

    ''' <summary>
    ''' Prefills the counterparty from a caller. Index 0 makes kartbilgial and kayitislemler use the
    ''' tbl_chmst path. The "CHK" marker makes a successful save refresh frm_chliste and
    ''' frm_chhardok.
    ''' </summary>
    Public Sub caridengelen(ByVal chad_ As String, ByVal chkod_ As String, ByVal chbakiye_ As String, ByVal grpint_ As Integer)
        cmbtur.SelectedIndex = 0

        cmbkart.Text = chad_
        lblkod.Text = chkod_

        lblbakiye.Text = chbakiye_
        lblchgrpint.Text = grpint_.ToString()

        labelGon.Text = "CHK"
        Try
            cmbpos.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads the first list into cmbkart and sets lblse1 to "0" to match it, so cmbtur_LostFocus
    ''' does not reload the list while index 0 is kept.
    ''' </summary>
    Private Sub frm_bnkkktislem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 440
        Me.Height = 515

        cmbtur.Items.Clear()
        cmbtur.Items.Add("Müşteri-Satıcı")
        cmbtur.Items.Add("Personel")
        cmbtur.SelectedIndex = 0

        cmb_yuklebnkPOShesap(cmbpos)

        cmbkart.Items.Clear()
        cmb_yuklechkmst(cmbkart)
        lblse1.Text = "0"

    End Sub
    ''' <summary>
    ''' lblchgrpint, lblvade and lblkomyuzde go back to "0" rather than empty because kayitislemler
    ''' runs them through CDbl. The empty lblkod makes the next save stop until a counterparty is
    ''' looked up again.
    ''' </summary>
    Sub temizletext()
        txtaciklama.Text = ""
        txtbelgeno.Text = ""
        txttutar.Text = ""

        lblkod.Text = ""
        lblbakiye.Text = ""

        lblchgrpint.Text = "0"
        lblhesapbakiye.Text = ""
        lblhesapkod.Text = ""
        lblvade.Text = "0"
        lblkomyuzde.Text = "0"
    End Sub
    Private Sub btnkapat_Click(sender As System.Object, e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Me.Text, "Kapatıldı..", False)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Editing state: groups and save/cancel on, new off; xacilisset sets the exact inverse.
    ''' </summary>
    Sub xyeniset()
        temizletext()

        GroupSet1.Enabled = True
        GroupSet2.Enabled = True
        GroupSet3.Enabled = True

        btnyeni.Enabled = False
        cmm_yeni.Enabled = False
        btnkaydet.Enabled = True
        cmm_kaydet.Enabled = True
        btnvazgec.Enabled = True
        cmm_vazgec.Enabled = True
        Try
            cmbtur.Focus()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Idle state, used after cancel and when the user declines to print after a save.
    ''' </summary>
    Sub xacilisset()
        GroupSet1.Enabled = False
        GroupSet2.Enabled = False
        GroupSet3.Enabled = False

        btnyeni.Enabled = True
        cmm_yeni.Enabled = True
        btnkaydet.Enabled = False
        cmm_kaydet.Enabled = False
        btnvazgec.Enabled = False
        cmm_vazgec.Enabled = False
    End Sub

    Private Sub btnyeni_Click(sender As System.Object, e As System.EventArgs) Handles btnyeni.Click
        xyeniset()
    End Sub

    Private Sub cmm_yeni_Click(sender As System.Object, e As System.EventArgs) Handles cmm_yeni.Click
        xyeniset()
    End Sub
    ''' <summary>
    ''' Enter walks cmbtur, cmbkart, cmbpos, cmbkriter, dttarih, txtbelgeno, txtaciklama, txttutar,
    ''' then btnkaydet. Each move also fires the LostFocus lookups below. Escape closes the form
    ''' only from this box.
    ''' </summary>
    Private Sub cmbtur_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbtur.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            e.Handled = True
            cmbkart.Focus()
        ElseIf e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Escape) Then
            Me.Close()
        End If
    End Sub
    Private Sub cmbkart_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbkart.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            e.Handled = True
            cmbpos.Focus()
        End If

    End Sub
    Private Sub cmbpos_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbpos.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            e.Handled = True
            cmbkriter.Focus()
        End If
    End Sub
    Private Sub cmbkriter_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbkriter.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            e.Handled = True
            dttarih.Focus()
        End If
    End Sub

    Private Sub dttarih_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles dttarih.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            e.Handled = True
            txtbelgeno.Focus()
        End If
    End Sub

    Private Sub txtbelgeno_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtbelgeno.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            e.Handled = True
            txtaciklama.Focus()
        End If
    End Sub

    Private Sub txtaciklama_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtaciklama.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            e.Handled = True
            txttutar.Focus()
        End If
    End Sub
    ''' <summary>
    ''' After the Enter check, the filter lets through only digits, Backspace and comma, the decimal
    ''' separator here. Enter itself is not in that set, so it stays handled as well.
    ''' </summary>
    Private Sub txttutar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttutar.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            e.Handled = True
            btnkaydet.Focus()
        End If

        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reloads cmbkart only when the index differs from the list recorded in lblse1, and clears the
    ''' counterparty labels so a code from the other list cannot be saved. An index of -1 matches
    ''' neither branch.
    ''' </summary>
    Private Sub cmbtur_LostFocus(sender As Object, e As System.EventArgs) Handles cmbtur.LostFocus
        If cmbtur.SelectedIndex = 0 Then
            If lblse1.Text <> "0" Then
                cmbkart.Items.Clear()
                cmb_yuklechkmst(cmbkart)
                lblse1.Text = "0"
                lblkod.Text = ""
                lblbakiye.Text = ""
                lblchgrpint.Text = "0"
            End If
        ElseIf cmbtur.SelectedIndex = 1 Then
            If lblse1.Text <> "1" Then
                cmbkart.Items.Clear()
                cmb_yukleprsmst(cmbkart)
                lblse1.Text = "1"
                lblkod.Text = ""
                lblbakiye.Text = ""
                lblchgrpint.Text = "0"
            End If
        End If

    End Sub
    Private Sub cmbkart_LostFocus(sender As Object, e As System.EventArgs) Handles cmbkart.LostFocus
        If cmbkart.Text <> "" Then
            kartbilgial()
        End If
    End Sub

    ''' <summary>
    ''' Chooses the lookup by cmbtur: 0 reads tbl_chmst, 1 reads tbl_prsmst.
    ''' </summary>
    Sub kartbilgial()
        If cmbtur.SelectedIndex = 0 Then
            bilgial_chk()
        ElseIf cmbtur.SelectedIndex = 1 Then
            bilgial_prs()
        End If

    End Sub
    ''' <summary>
    ''' Matches by name and uses only the first row. If none matches, Read returns False and Item
    ''' throws, so the catch writes "0", which kayitislemler rejects as "no counterparty".
    ''' </summary>
    Sub bilgial_chk()
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_chmst where ch_ad = @ad", conS)
            cmd2S.Parameters.AddWithValue("@ad", cmbkart.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            lblkod.Text = dread2S.Item("ch_kod").ToString

            lblbakiye.Text = paraformat(dread2S.Item("bakiyech").ToString, "2", True)


            ' grpint goes through CDbl and back to text; kayitislemler later passes it to
            ' xcarihrk.
            lblchgrpint.Text = CDbl(dread2S.Item("grpint").ToString) * 1

            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblkod.Text = "0"
            lblbakiye.Text = "0"

            lblchgrpint.Text = "0"

            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as bilgial_chk, against tbl_prsmst and its own column names.
    ''' </summary>
    Sub bilgial_prs()
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_prsmst where prs_ad = @ad", conS)
            cmd2S.Parameters.AddWithValue("@ad", cmbkart.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            lblkod.Text = dread2S.Item("prs_kod").ToString

            lblbakiye.Text = paraformat(dread2S.Item("prsbakiye").ToString, "2", True)

            lblchgrpint.Text = CDbl(dread2S.Item("grpint").ToString) * 1

            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblkod.Text = "0"
            lblbakiye.Text = "0"

            lblchgrpint.Text = "0"

            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Needs lblhesapkod from hesappbilgial first, which the focus order ensures. With no matching
    ''' row, both values fall back to "0": no commission, and the due date equals the transaction
    ''' date.
    ''' </summary>
    Sub POSkriterbilgial()
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_bnkposdkrt where poskod = @poskod and kriter = @kriter", conS)
            cmd2S.Parameters.AddWithValue("@poskod", lblhesapkod.Text)
            cmd2S.Parameters.AddWithValue("@kriter", cmbkriter.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            lblvade.Text = dread2S.Item("vade").ToString
            lblkomyuzde.Text = dread2S.Item("satkom").ToString

            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblvade.Text = "0"
            lblkomyuzde.Text = "0"

            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The length test skips only an empty code; a "0" left by a failed lookup still reloads the
    ''' criterion list with that value.
    ''' </summary>
    Private Sub cmbpos_LostFocus(sender As Object, e As System.EventArgs) Handles cmbpos.LostFocus
        If cmbpos.Text <> "" Then
            hesappbilgial()
            If Len(lblhesapkod.Text) > 0 Then
                cmbkriter.Items.Clear()
                cmb_yuklebnkPOSKriter(cmbkriter, lblhesapkod.Text)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills the account code and formatted balance from tbl_bnkhsp by name, with "0" for both when
    ''' the lookup fails.
    ''' </summary>
    Sub hesappbilgial()
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_bnkhsp where hsp_ad = @ad", conS)
            cmd2S.Parameters.AddWithValue("@ad", cmbpos.Text)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            lblhesapkod.Text = dread2S.Item("hsp_kod").ToString

            lblhesapbakiye.Text = paraformat(dread2S.Item("hsp_bakiye").ToString, "2", True)

            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            lblhesapkod.Text = "0"
            lblhesapbakiye.Text = "0"

            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

    Private Sub cmbkriter_LostFocus(sender As Object, e As System.EventArgs) Handles cmbkriter.LostFocus
        If cmbkriter.Text <> "" Then
            POSkriterbilgial()
        End If
    End Sub

    Private Sub btnvazgec_Click(sender As System.Object, e As System.EventArgs) Handles btnvazgec.Click
        xacilisset()
    End Sub

    Private Sub cmm_vazgec_Click(sender As System.Object, e As System.EventArgs) Handles cmm_vazgec.Click
        xacilisset()
    End Sub

    Private Sub btnkaydet_Click(sender As System.Object, e As System.EventArgs) Handles btnkaydet.Click
        kayitislemler()
    End Sub
    Private Sub cmm_kaydet_Click(sender As System.Object, e As System.EventArgs) Handles cmm_kaydet.Click
        kayitislemler()
    End Sub

    ''' <summary>
    ''' Checks run in order: counterparty, then POS and criterion, then amount. Each stops with a
    ''' message before anything is written.
    ''' </summary>
    Sub kayitislemler()
        If lblkod.Text = "" Or cmbkart.Text = "" Or lblkod.Text = "0" Then
            MsgBox("Karşı Hesap Seçiniz !", MsgBoxStyle.Exclamation)
        Else
            If cmbpos.Text = "" Or cmbkriter.Text = "" Or lblhesapkod.Text = "" Or lblhesapkod.Text = "0" Then
                MsgBox("Pos Seçiniz !", MsgBoxStyle.Exclamation)
            Else

                txtbelgeno.Text = Trim(txtbelgeno.Text)
                txtaciklama.Text = Trim(txtaciklama.Text)

                ' A blank document number is replaced by "KK" plus belgenoolustur's result, and a
                ' blank description by a default text.
                If txtbelgeno.Text = "" Then txtbelgeno.Text = "KK" & belgenoolustur()
                If txtaciklama.Text = "" Then txtaciklama.Text = "Kredi Kartlı Tahsilat"

                ' When rakamkontrol returns 0 the amount becomes "0", which the next test rejects.
                mm = rakamkontrol(txttutar.Text, False)
                If mm = 0 Then txttutar.Text = "0"

                If CDbl(txttutar.Text) * 1 = 0 Then
                    MsgBox("Geçersiz Tutar !", MsgBoxStyle.Exclamation)
                Else

                    ' Commission is amount / 100 × percent, e.g. 1000 with satkom 2.5 gives 25.
                    lblkomtutari.Text = (CDbl(txttutar.Text) * 1 / 100) * CDbl(lblkomyuzde.Text) * 1
                    ' E.g. a date of the 10th with vade 30 gives a due date 30 days later.
                    islemvade = dttarih.Value.AddDays(CDbl(lblvade.Text) * 1)


                    ' A positive commission needs MDI1.Labelposgider to hold at least two
                    ' characters. Otherwise the save stops before any write.
                    If CDbl(lblkomtutari.Text) * 1 > 0 Then
                        If Len(MDI1.Labelposgider.Text) < 2 Then
                            MsgBox("Firma Tanımlarında Pos Komisyon Gider Belirtilmemiş !", MsgBoxStyle.Exclamation, "İşlem Durduruldu")
                            Exit Sub
                        End If
                    End If

                    ' Turning input off before the writes keeps a second click from saving twice.
                    btnkaydet.Enabled = False
                    cmm_kaydet.Enabled = False

                    GroupSet1.Enabled = False
                    GroupSet2.Enabled = False
                    GroupSet3.Enabled = False

                    ' Keeps the first 10 characters of the date text and the first 5 of the time,
                    ' e.g. "14:05:33" gives "14:05".
                    islemtarih = dttarih.Value.Date.ToString.Substring(0, 10) & " " & dtsaat.Value.TimeOfDay.ToString.Substring(0, 5)

                    ssid1 = "BKT" & sidolustur()

                    ' The bank movement is written first. It carries the amount, the commission,
                    ' ssid1, the due date and the branch from MDI1.
                    xbnkhrk(lblhesapkod.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, txttutar.Text, "0", "Krd.Krt.Tahsilat", "TL", "0", cmbtur.Text, lblkod.Text, ssid1, _
                           cmbkart.Text, "0", "0", 0, lblkomtutari.Text, 1, islemvade.ToShortDateString, CDbl(MDI1.lb_sube.Text) * 1, True, MDI1.lblstrCN.Text)

                    ' A 0 here counts as failure. Input is turned back on for a retry and none of
                    ' the later writes run.
                    If int_bnkhrkkayit1 = 0 Then
                        MsgBox("Kayıt Başarısız !", MsgBoxStyle.Exclamation)
                        btnkaydet.Enabled = True
                        cmm_kaydet.Enabled = True

                        GroupSet1.Enabled = True
                        GroupSet2.Enabled = True
                        GroupSet3.Enabled = True
                    Else

                        ' The commission expense goes to the account in MDI1.Labelposgider. It
                        ' shares ssid1 and gets its own sidolustur value.
                        If CDbl(lblkomtutari.Text) * 1 > 0 Then
                            xgelgithrk(MDI1.Labelposgider.Text, islemtarih, txtbelgeno.Text, _
                                      "Komisyon Gideri /" & cmbpos.Text, lblkomtutari.Text, "0", "Pos Komisyonu", "0", "BNKPOS", ssid1, sidolustur(), cmbkart.Text, 0, CDbl(MDI1.lb_sube.Text) * 1, MDI1.lblstrCN.Text, True)
                        End If

                        ' The counterparty movement follows cmbtur. xcarihrk also gets the amount
                        ' negated in one argument, and the group value from lblchgrpint.
                        If cmbtur.SelectedIndex = 0 Then
                            xcarihrk(lblkod.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, "0", txttutar.Text, "Krd.Krt.Tahsilat", "Plakasız", _
                                 "BankaKKT", ssid1, sidolustur(), "0", "0", Date.Today.ToShortDateString, "0", "0", cmbpos.Text, "0", "0", "0", 0, 0, CDbl(lblchgrpint.Text) * 1, 0, "Nakit", _
                                 CDbl(txttutar.Text) * -1, "1", "-", "0", "1", "-", "0", "1", cmbpos.Text)
                        Else
                            xprshrk(lblkod.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, "0", txttutar.Text, "Krd.Krt.Tahsilat", "0", "BankaKKT", _
                                  ssid1, sidolustur(), cmbpos.Text, CDbl(MDI1.lb_sube.Text) * 1, True, MDI1.lblstrCN.Text)
                        End If

                        ' Only a form opened through caridengelen refreshes the two list forms,
                        ' and only those now visible.
                        If labelGon.Text = "CHK" Then
                            If frm_chliste.Visible Then frm_chliste.listeyukle()
                            If frm_chhardok.Visible Then frm_chhardok.listeyukle()
                        End If

                        ' Answering No returns
                        ' the form to its idle state.
                        ans = MsgBox("Tahsilat Başarılı !" & vbNewLine & "Şimdi Tahsilat Makbuzu Yazdırılsın mı ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Onay")
                        ' On Yes, save and the groups stay off and new stays off; the cancel
                        ' buttons return the form to idle.
                        If ans = vbNo Then
                            xacilisset()
                        Else
                            tahmakyazdir()
                        End If

                    End If
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Shows frm_report2 and passes ssid1, yaz of the amount, and the counterparty code and name.
    ''' Either cmbtur choice makes the same call.
    ''' </summary>
    Sub tahmakyazdir()
        frm_report2.Show()

        If cmbtur.SelectedIndex = 0 Then
            frm_report2.makbuz_kkttah(ssid1, yaz(CDbl(txttutar.Text) * 1), 1, False, lblkod.Text, cmbkart.Text)
        Else
            frm_report2.makbuz_kkttah(ssid1, yaz(CDbl(txttutar.Text) * 1), 1, False, lblkod.Text, cmbkart.Text)
        End If

    End Sub

    Private Sub cmbkart_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbkart.SelectedIndexChanged
    End Sub

    Private Sub cmbpos_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbpos.SelectedIndexChanged
    End Sub

    Private Sub cmbkriter_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbkriter.SelectedIndexChanged
    End Sub
End Class
