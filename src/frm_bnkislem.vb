' Records a bank transfer, incoming or outgoing, between a bank account chosen in cmbhesap and a
' counterparty whose kind is picked in cmbtur (Müşteri-Satıcı, Gelir-Gider, Personel or Banka
' Hesapları). The kind decides which list fills cmbkart and which table is queried when cmbkart
' loses focus. The cmbhesap lookup fills the own-account code and balance. Saving validates the
' form, builds a timestamp and two ids, then lets the direction in cmbislem pick gelenkaydet or
' gidenkaydet. Those post the bank record, an optional fee record and the counterparty record,
' while xyeniset and xacilisset switch the form between editing and resting states.
Imports System.Data.SqlClient
Public Class frm_bnkislem
    ''' <summary>
    ''' Net bank amount of the last save: amount plus fee when outgoing, amount minus fee when
    ''' incoming. It is assigned from a Double, so it holds that number's string form.
    ''' </summary>
    Dim yenitutar As String
    ''' <summary>
    ''' Ids made once per save in kayitislemler. ssid1 carries a "BI" prefix and is passed to the
    ''' bank, fee and counterparty records of one transfer. ssid2 goes with it on the bank record.
    ''' </summary>
    Dim ssid1 As String
    Dim ssid2 As String
    ''' <summary>
    ''' Movement type written to the own-account bank record, such as "B/Hvl-Eft Giden" or
    ''' "B/Virman".
    ''' </summary>
    Dim Iislemtip As String
    ''' <summary>
    ''' Set 1 serves the counterparty lookups in the bilgial subs and set 2 the own-account lookup
    ''' in hesappbilgial. Each lookup reassigns the connection string from MDI1.lblstrCN.Text before
    ''' opening.
    ''' </summary>
    Dim DBBL1, DBBL2 As New SqlConnection
    Dim CmdBL1, CmdBL2 As New SqlCommand
    Dim ReadBL1, ReadBL2 As SqlDataReader


    ''' <summary>
    ''' Entry point for a caller that has already picked a Müşteri-Satıcı record: fills its name,
    ''' code, balance and group. It sets labelGon to "CHK" so that a successful save later refreshes
    ''' frm_chliste when that form is visible.
    ''' </summary>
    Sub caridengelen(ByVal chad_ As String, ByVal chkod_ As String, ByVal chbakiye_ As String, ByVal grpint_ As Integer) 'carden fonksiyon ile gelen kayıt
        cmbtur.SelectedIndex = 0

        cmbkart.Text = chad_
        lblkod.Text = chkod_
        lblbakiye.Text = chbakiye_
        lblchgrpint.Text = grpint_.ToString
        labelGon.Text = "CHK"

        ' Any exception from moving focus is swallowed; the GoTo only jumps to the end of the sub.
        Try
            cmbhesap.Focus() : GoTo devam13
        Catch ex As Exception
        End Try
devam13:
    End Sub
    Private Sub frm_bnkislem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Width = 437 : Me.Height = 544

        ' Item order matters: the rest of the form tests cmbtur.SelectedIndex 0 to 3 in exactly
        ' this order, and cmbislem items are compared by literal text in kayitislemler.
        cmbtur.Items.Clear()
        cmbtur.Items.Add("Müşteri-Satıcı")
        cmbtur.Items.Add("Gelir-Gider")
        cmbtur.Items.Add("Personel")
        cmbtur.Items.Add("Banka Hesapları")
        cmbtur.SelectedIndex = 0

        cmbislem.Items.Clear()
        cmbislem.Items.Add("Hvl-Eft Gelen")
        cmbislem.Items.Add("Hvl-Eft Giden")
        cmbislem.SelectedIndex = 0

        ' cmbhesap gets the bank accounts, and cmbkart starts with the Müşteri-Satıcı list to
        ' match SelectedIndex 0.
        cmb_yuklebnkhesap(cmbhesap)

        cmbkart.Items.Clear()


        cmb_yuklechkmst(cmbkart)


        ' Marks that cmbkart already holds the list for type index 0, so cmbtur_LostFocus does not
        ' reload it.
        lblse1.Text = "0"
    End Sub


    ''' <summary>
    ''' Empties the inputs and the looked-up codes and balances. lblchgrpint goes back to "0" rather
    ''' than empty because the save code converts it with CInt and CDbl.
    ''' </summary>
    Sub temizletext()
        txtaciklama.Text = ""
        txtbelgeno.Text = ""
        txtmasraf.Text = ""
        txttutar.Text = ""

        lblkod.Text = ""
        lblbakiye.Text = ""
        lblchgrpint.Text = "0"

        lblhesapbakiye.Text = ""
        lblhesapkod.Text = ""

    End Sub
    ''' <summary>
    ''' Editing state: clears the form, unlocks the three input groups and Save/Cancel, and disables
    ''' New; a failing focus call is ignored.
    ''' </summary>
    Sub xyeniset()
        temizletext()

        GroupSet1.Enabled = True
        GroupSet2.Enabled = True
        GroupSet3.Enabled = True

        tl_mesaj.Text = "Yeni Banka İşlemi.."
        btnyeni.Enabled = False
        cmm_yeni.Enabled = False

        btnkaydet.Enabled = True
        cmm_kaydet.Enabled = True
        btnvazgec.Enabled = True
        cmm_vazgec.Enabled = True

        Try
            cmbtur.Focus() : GoTo devam
        Catch ex As Exception
        End Try
devam:
    End Sub
    ''' <summary>
    ''' Resting state after a save or a cancel: inputs locked and only New enabled, while field
    ''' contents stay as they were.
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
    Private Sub btnyeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnyeni.Click
        xyeniset()
    End Sub

    Private Sub cmm_yeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_yeni.Click
        xyeniset()
    End Sub

    Private Sub btnkapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkapat.Click
        xmesaj(Text, "Kapatıldı !", False)
        Me.Close()
    End Sub

    Private Sub cmbtur_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbtur.KeyPress
        ' Enter (13) moves along the entry chain cmbtur, cmbkart, cmbhesap, cmbislem, dttarih,
        ' txtbelgeno, txtaciklama, txttutar, txtmasraf, Save. Setting Handled keeps the key from
        ' the control, and Escape (27) here closes the form.
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbkart.Focus()
        ElseIf e.KeyChar = Chr(27) Then
            Me.Close()
        End If
    End Sub

    Private Sub cmbkart_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbkart.GotFocus
        ' The hint appears only for Müşteri-Satıcı, the one type for which F7 in cmbkart opens the
        ' lookup form.
        If cmbtur.Text = "Müşteri-Satıcı" Then
            tl_mesaj.Text = "F7 > Cari Bul / Ekle"
        End If

    End Sub

    Private Sub cmbkart_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbkart.KeyDown
        If cmbtur.Text = "Müşteri-Satıcı" Then
            ' F7 opens frm_aracari tagged "BNKISLM"; btnxc1 does the same without this type check.
            If e.KeyCode = Keys.F7 Then
                frm_aracari.Show() : frm_aracari.belirle("BNKISLM")
            End If
        End If

    End Sub
    Private Sub cmbkart_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbkart.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbhesap.Focus()
        End If

    End Sub

    Private Sub cmbhesap_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbhesap.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cmbislem.Focus()
        End If
    End Sub

    Private Sub cmbislem_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbislem.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            dttarih.Focus()
        End If
    End Sub
    Private Sub btnkaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkaydet.Click
        kayitislemler()

    End Sub

    Sub kayitislemler()

        ' Both sides must have been looked up. An empty or "0" code means the LostFocus lookup did
        ' not run or found no matching row.
        If cmbhesap.Text = "" Or lblhesapkod.Text = "" Or lblhesapkod.Text = "0" Then
            MsgBox("Hesap Seçiniz..", MsgBoxStyle.Exclamation)
            GoTo devam9
        End If
        If cmbkart.Text = "" Or lblkod.Text = "" Or lblkod.Text = "0" Then
            MsgBox("Karşı Hesap Seçiniz..", MsgBoxStyle.Exclamation)
            GoTo devam9
        End If

        ' Empty description and document number get defaults, e.g. "Banka İşlemi (Hvl-Eft Gelen)"
        ' and "BI" followed by belgenoolustur's result.
        txtaciklama.Text = Trim(txtaciklama.Text)
        If txtaciklama.Text = "" Then
            txtaciklama.Text = "Banka İşlemi (" & cmbislem.Text & ")"
        End If
        txtbelgeno.Text = Trim(txtbelgeno.Text)
        If txtbelgeno.Text = "" Then
            txtbelgeno.Text = "BI" & belgenoolustur()
        End If

        ' A zero from rakamkontrol forces the box to "0", so the CDbl below parses it and the
        ' amount check then rejects it.
        mm = rakamkontrol(txttutar.Text, False)
        If mm = 0 Then txttutar.Text = "0"

        If CDbl(txttutar.Text) * 1 <= 0 Then
            MsgBox("Geçersiz Tutar !", MsgBoxStyle.Exclamation)
            GoTo devam9
        End If

        mm = rakamkontrol(txtmasraf.Text, False)
        If mm = 0 Then txtmasraf.Text = "0"

        ' The fee must be strictly below the amount: amount 100 with fee 100 or 150 is rejected,
        ' while fee 99,99 passes.
        If CDbl(txtmasraf.Text) * 1 > CDbl(txttutar.Text) * 1 Then
            MsgBox("Geçersiz Masraf !", MsgBoxStyle.Exclamation)
            GoTo devam9
        End If
        If CDbl(txtmasraf.Text) * 1 = CDbl(txttutar.Text) * 1 Then
            MsgBox("Geçersiz Masraf !", MsgBoxStyle.Exclamation)
            GoTo devam9
        End If
        ' A non-zero fee needs a fee card set in MDI1.Labelbnkmasraf, because the fee is posted to
        ' that card.
        If CDbl(txtmasraf.Text) * 1 > 0 Then
            If Len(MDI1.Labelbnkmasraf.Text) < 1 Then
                MsgBox("Firma Tanımlarında Banka Masraf Kartı Belirtilmemiş !", MsgBoxStyle.Exclamation)
                GoTo devam9
            End If
        End If

        ' Inputs are locked before posting. The save subs re-enable btnkaydet only when the bank
        ' record fails, and the check after the dispatch uses that to tell failure from success.
        btnkaydet.Enabled = False
        cmm_kaydet.Enabled = False

        GroupSet1.Enabled = False
        GroupSet2.Enabled = False
        GroupSet3.Enabled = False

        ' The timestamp is the first ten characters of the date's text plus "hh:mm" from the time
        ' picker, e.g. time 14:30:05 gives "14:30". The cut relies on the current culture's date
        ' text taking ten characters.
        Dim xtmm As String = dttarih.Value.Date.ToString.Substring(0, 10)
        Dim xsomm As String = " "
        islemtarih = xtmm & xsomm & dtsaat.Value.TimeOfDay.ToString.Substring(0, 5)
        ssid2 = sidolustur()
        ssid1 = "BI" & sidolustur()


        ' The direction is chosen by the literal cmbislem text.
        If cmbislem.Text = "Hvl-Eft Gelen" Then
            gelenkaydet()
        ElseIf cmbislem.Text = "Hvl-Eft Giden" Then
            gidenkaydet()
        End If
        ' If btnkaydet is still enabled, the bank record failed, so the form stays in editing
        ' state with the entered values kept.
        If btnkaydet.Enabled Then GoTo devam9

        xacilisset()

        ' The customer list is refreshed only when the form was filled through caridengelen.
        If labelGon.Text = "CHK" Then
            If frm_chliste.Visible Then frm_chliste.listeyukle()
        End If

        tl_mesaj.Text = "İşlem Bekleniyor.."
        MsgBox("Kayıt Başarılı !")
devam9:
    End Sub

    ''' <summary>
    ''' Outgoing transfer example: amount 1000 with fee 15 puts 1015 in the bank record's second
    ''' amount argument, gives the counterparty 1000 in its first amount argument and gives the fee
    ''' card 15. The bank record goes first. If int_bnkhrkkayit1 is 0 afterwards, nothing else is
    ''' posted and the form is unlocked.
    ''' </summary>
    Sub gidenkaydet()
        Iislemtip = cmbislem.Text
        ' Bank-to-bank (index 3) is typed "B/Virman"; other types get "B/" plus the direction,
        ' e.g. "B/Hvl-Eft Giden".
        If cmbtur.SelectedIndex = 3 Then
            Iislemtip = "B/Virman"
        Else
            Iislemtip = "B/" & cmbislem.Text
        End If
        yenitutar = CDbl(txttutar.Text) * 1 + CDbl(txtmasraf.Text) * 1
        xbnkhrk(lblhesapkod.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, "0", yenitutar, Iislemtip, "TL", "0", cmbtur.Text, ssid2, ssid1, cmbkart.Text, "0", "0", 0, "0", 0, Date.Today.ToShortDateString, CDbl(MDI1.lb_sube.Text) * 1, True, MDI1.lblstrCN.Text)
        If int_bnkhrkkayit1 = 0 Then
            MsgBox("Kayıt Başarısız !", MsgBoxStyle.Exclamation)
            btnkaydet.Enabled = True
            cmm_kaydet.Enabled = True

            GroupSet1.Enabled = True
            GroupSet2.Enabled = True
            GroupSet3.Enabled = True
            GoTo devam5
        End If

        ' The fee record uses the MDI1 fee card, ssid1 and a fresh second id, with the fee in the
        ' same argument slot for both directions.
        If CDbl(txtmasraf.Text) * 1 > 0 Then
            xgelgithrk(MDI1.Labelbnkmasraf.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, txtmasraf.Text, "0", "Banka Masraf", "0", "BNK", ssid1, sidolustur, cmbhesap.Text, 0, CDbl(MDI1.lb_sube.Text) * 1, MDI1.lblstrCN.Text, True)
        End If

        ' Posting follows the type index. For Müşteri-Satıcı the signed value passed is +amount
        ' here and -amount in gelenkaydet.
        If cmbtur.SelectedIndex = 0 Then ' cari hrk kaydet
            xcarihrk(lblkod.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, txttutar.Text, "0", cmbislem.Text, "Plakasız", "Banka", ssid1, sidolustur(), "0", "0", Date.Today.ToShortDateString, "0", "0", cmbhesap.Text, "0", "0", "0", 0, 0, CInt(lblchgrpint.Text), 0, "Nakit", CDbl(txttutar.Text) * 1, "1", "-", "0", "0", "-", "0", "0", cmbhesap.Text)

        ElseIf cmbtur.SelectedIndex = 1 Then ' ggaider hrk kaydet
            xgelgithrk(lblkod.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, txttutar.Text, "0", cmbislem.Text, "0", "Banka", ssid1, sidolustur, cmbhesap.Text, CInt(CDbl(lblchgrpint.Text) * 1), CDbl(MDI1.lb_sube.Text) * 1, MDI1.lblstrCN.Text, True)


        ElseIf cmbtur.SelectedIndex = 2 Then ' pers hrk kaydet
            xprshrk(lblkod.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, txttutar.Text, "0", cmbislem.Text, "0", "Banka", ssid1, sidolustur(), cmbhesap.Text, CDbl(MDI1.lb_sube.Text) * 1, True, MDI1.lblstrCN.Text)

        ElseIf cmbtur.SelectedIndex = 3 Then ' banka hrk kaydet
            ' The counterparty bank account gets a mirror record of plain type "Virman", with
            ' ssid1 and ssid2 swapped relative to the own-account record.
            xbnkhrk(lblkod.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, txttutar.Text, "0", "Virman", "TL", "0", "Banka", ssid1, ssid2, cmbhesap.Text, "0", "0", 0, "0", 0, Date.Today.ToShortDateString, CDbl(MDI1.lb_sube.Text) * 1, True, MDI1.lblstrCN.Text)
        End If
devam5:
    End Sub

    ''' <summary>
    ''' Incoming transfer, the mirror of gidenkaydet with amounts in the opposite argument slots.
    ''' The bank records amount minus fee, e.g. 1000 with fee 15 gives 985, while the counterparty
    ''' gets the full 1000.
    ''' </summary>
    Sub gelenkaydet()
        Iislemtip = cmbislem.Text
        If cmbtur.SelectedIndex = 3 Then
            Iislemtip = "B/Virman"
        Else
            Iislemtip = "B/" & cmbislem.Text
        End If
        yenitutar = CDbl(txttutar.Text) * 1 - CDbl(txtmasraf.Text) * 1
        xbnkhrk(lblhesapkod.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, yenitutar, "0", Iislemtip, "TL", "0", cmbtur.Text, ssid2, ssid1, cmbkart.Text, "0", "0", 0, "0", 0, Date.Today.ToShortDateString, CDbl(MDI1.lb_sube.Text) * 1, True, MDI1.lblstrCN.Text)

        If int_bnkhrkkayit1 = 0 Then
            MsgBox("Kayıt Başarısız !", MsgBoxStyle.Exclamation)
            btnkaydet.Enabled = True
            cmm_kaydet.Enabled = True

            GroupSet1.Enabled = True
            GroupSet2.Enabled = True
            GroupSet3.Enabled = True
            GoTo devam5
        End If

        If CDbl(txtmasraf.Text) * 1 > 0 Then
            xgelgithrk(MDI1.Labelbnkmasraf.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, txtmasraf.Text, "0", "Banka Masraf", "0", "BNK", ssid1, sidolustur, cmbhesap.Text, 0, CDbl(MDI1.lb_sube.Text) * 1, MDI1.lblstrCN.Text, True)
        End If

        If cmbtur.SelectedIndex = 0 Then ' cari hrk kaydet
            xcarihrk(lblkod.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, "0", txttutar.Text, cmbislem.Text, "Plakasız", "Banka", ssid1, sidolustur(), "0", "0", Date.Today.ToShortDateString, "0", "0", cmbhesap.Text, "0", "0", "0", 0, 0, CInt(lblchgrpint.Text), 0, "Nakit", CDbl(txttutar.Text) * -1, "1", "-", "0", "0", "-", "0", "0", cmbhesap.Text)

        ElseIf cmbtur.SelectedIndex = 1 Then ' ggaider hrk kaydet
            xgelgithrk(lblkod.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, "0", txttutar.Text, cmbislem.Text, "0", "Banka", ssid1, sidolustur, cmbhesap.Text, CInt(CDbl(lblchgrpint.Text) * 1), CDbl(MDI1.lb_sube.Text) * 1, MDI1.lblstrCN.Text, True)

        ElseIf cmbtur.SelectedIndex = 2 Then ' pers hrk kaydet
            xprshrk(lblkod.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, "0", txttutar.Text, cmbislem.Text, "0", "Banka", ssid1, sidolustur(), cmbhesap.Text, CDbl(MDI1.lb_sube.Text) * 1, True, MDI1.lblstrCN.Text)

        ElseIf cmbtur.SelectedIndex = 3 Then ' banka hrk kaydet
            xbnkhrk(lblkod.Text, islemtarih, txtbelgeno.Text, txtaciklama.Text, "0", txttutar.Text, "Virman", "TL", "0", "Banka", ssid1, ssid2, cmbhesap.Text, "0", "0", 0, "0", 0, Date.Today.ToShortDateString, CDbl(MDI1.lb_sube.Text) * 1, True, MDI1.lblstrCN.Text)
        End If
devam5:
    End Sub

    Private Sub dttarih_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dttarih.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtbelgeno.Focus()
        End If
    End Sub

    Private Sub txtbelgeno_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbelgeno.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtaciklama.Focus()
        End If
    End Sub

    Private Sub txtaciklama_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtaciklama.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txttutar.Focus()
        End If
    End Sub

    Private Sub txttutar_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txttutar.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtmasraf.Focus()
        End If

        ' Only digits, Backspace and comma get through. Every other key, including the period, is
        ' suppressed, so the comma is the only decimal separator that can be typed.
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = Chr(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True

                End If
            End If
        End If

    End Sub

    Private Sub txtmasraf_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtmasraf.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnkaydet.Focus()
        End If

        ' Same key filter as txttutar.
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = Chr(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True

                End If
            End If
        End If


    End Sub

    Private Sub cmbtur_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbtur.LostFocus
        ' lblse1 holds the type index, "0" to "3", of the list now in cmbkart. The list is
        ' reloaded, and the old counterparty code, balance and group cleared, only when the type
        ' has actually changed.
        If cmbtur.SelectedIndex = 0 Then
            If lblse1.Text <> "0" Then
                cmbkart.Items.Clear()
                cmb_yuklechkmst(cmbkart)
                lblse1.Text = "0"
                lblkod.Text = "" : lblbakiye.Text = "" : lblchgrpint.Text = "0"
            End If
        ElseIf cmbtur.SelectedIndex = 1 Then
            If lblse1.Text <> "1" Then
                cmbkart.Items.Clear()
                cmb_ggyukle_gelirgider(cmbkart)
                lblse1.Text = "1"
                lblkod.Text = "" : lblbakiye.Text = "" : lblchgrpint.Text = "0"
            End If
        ElseIf cmbtur.SelectedIndex = 2 Then
            If lblse1.Text <> "2" Then
                cmbkart.Items.Clear()
                cmb_yukleprsmst(cmbkart)
                lblse1.Text = "2"
                lblkod.Text = "" : lblbakiye.Text = "" : lblchgrpint.Text = "0"
            End If
        ElseIf cmbtur.SelectedIndex = 3 Then
            If lblse1.Text <> "3" Then
                cmbkart.Items.Clear()
                cmb_yuklebnkhesap(cmbkart)
                lblse1.Text = "3"
                lblkod.Text = "" : lblbakiye.Text = "" : lblchgrpint.Text = "0"
            End If
        End If
    End Sub

    Private Sub cmbkart_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbkart.LostFocus
        tl_mesaj.Text = "Banka İşlemi Devam Ediyor.."
        ' The lookup runs only for a non-empty name and fills lblkod, which kayitislemler
        ' requires.
        If cmbkart.Text <> "" Then kartbilgial()
    End Sub

    Sub kartbilgial()
        If cmbtur.SelectedIndex = 0 Then    ' cari bilgilerini aliyor 
            bilgial_chk()
        ElseIf cmbtur.SelectedIndex = 1 Then    ' gelirgider bilgilerini aliyor
            bilgial_ggk()
        ElseIf cmbtur.SelectedIndex = 2 Then    ' personel bilgilerini aliyor
            bilgial_prs()
        ElseIf cmbtur.SelectedIndex = 3 Then    ' banka bilgilerini alıyor
            bilgial_bnk()
        End If
    End Sub


    ''' <summary>
    ''' Finds the counterparty by its displayed name and takes the first matching row's code,
    ''' formatted balance and group number. If no row matches, reading a column throws and the catch
    ''' writes "0" into all three, which kayitislemler rejects as no counterparty.
    ''' </summary>
    Sub bilgial_chk()
        Try
            DBBL1.ConnectionString = MDI1.lblstrCN.Text
            CmdBL1.Connection = DBBL1
            DBBL1.Open()

            CmdBL1.CommandText = "Select * From tbl_chmst where ch_ad = @ad"
            CmdBL1.Parameters.Clear()
            CmdBL1.Parameters.AddWithValue("@ad", cmbkart.Text)
            ReadBL1 = CmdBL1.ExecuteReader
            ReadBL1.Read()

            lblkod.Text = ReadBL1("ch_kod").ToString
            lblbakiye.Text = paraformat(ReadBL1("bakiyech").ToString, "2", True)
            lblchgrpint.Text = CDbl(ReadBL1("grpint").ToString) * 1
            DBBL1.Close()

        Catch ex As Exception
            lblkod.Text = "0" : lblbakiye.Text = "0" : lblchgrpint.Text = "0"
            DBBL1.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Same lookup pattern against the Gelir-Gider table.
    ''' </summary>
    Sub bilgial_ggk()
        Try
            DBBL1.ConnectionString = MDI1.lblstrCN.Text
            CmdBL1.Connection = DBBL1
            DBBL1.Open()
            CmdBL1.CommandText = "Select * From tbl_ggmst where gg_ad = @ad"
            CmdBL1.Parameters.Clear()
            CmdBL1.Parameters.AddWithValue("@ad", cmbkart.Text)
            ReadBL1 = CmdBL1.ExecuteReader
            ReadBL1.Read()

            lblkod.Text = ReadBL1("gg_kod").ToString
            lblbakiye.Text = paraformat(ReadBL1("ggbakiye").ToString, "2", True)
            lblchgrpint.Text = CDbl(ReadBL1("grpint").ToString) * 1
            DBBL1.Close()

        Catch ex As Exception
            lblkod.Text = "0" : lblbakiye.Text = "0" : lblchgrpint.Text = "0"
            DBBL1.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Same lookup pattern against the staff table.
    ''' </summary>
    Sub bilgial_prs()
        Try
            DBBL1.ConnectionString = MDI1.lblstrCN.Text
            CmdBL1.Connection = DBBL1
            DBBL1.Open()
            CmdBL1.CommandText = "Select * From tbl_prsmst where prs_ad = @ad"
            CmdBL1.Parameters.Clear()
            CmdBL1.Parameters.AddWithValue("@ad", cmbkart.Text)
            ReadBL1 = CmdBL1.ExecuteReader
            ReadBL1.Read()

            lblkod.Text = ReadBL1("prs_kod").ToString
            lblbakiye.Text = paraformat(ReadBL1("prsbakiye").ToString, "2", True)
            lblchgrpint.Text = CDbl(ReadBL1("grpint").ToString) * 1
            DBBL1.Close()

        Catch ex As Exception
            lblkod.Text = "0" : lblbakiye.Text = "0" : lblchgrpint.Text = "0"
            DBBL1.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Bank account as counterparty: it has no group, so lblchgrpint is set to "0".
    ''' </summary>
    Sub bilgial_bnk()
        Try
            DBBL1.ConnectionString = MDI1.lblstrCN.Text
            CmdBL1.Connection = DBBL1
            DBBL1.Open()
            CmdBL1.CommandText = "Select * From tbl_bnkhsp where hsp_ad = @ad"
            CmdBL1.Parameters.Clear()
            CmdBL1.Parameters.AddWithValue("@ad", cmbkart.Text)
            ReadBL1 = CmdBL1.ExecuteReader
            ReadBL1.Read()

            lblkod.Text = ReadBL1("hsp_kod").ToString
            lblbakiye.Text = paraformat(ReadBL1("hsp_bakiye").ToString, "2", True)
            lblchgrpint.Text = "0"
            DBBL1.Close()

        Catch ex As Exception
            lblkod.Text = "0" : lblbakiye.Text = "0" : lblchgrpint.Text = "0"
            DBBL1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Own-account lookup on the second connection set; it fills lblhesapkod and the balance, or
    ''' "0" on failure, which the save check treats as no account chosen.
    ''' </summary>
    Sub hesappbilgial()
        Try
            DBBL2.ConnectionString = MDI1.lblstrCN.Text
            CmdBL2.Connection = DBBL2
            DBBL2.Open()
            CmdBL2.CommandText = "Select * From tbl_bnkhsp where hsp_ad = @ad"
            CmdBL2.Parameters.Clear()
            CmdBL2.Parameters.AddWithValue("@ad", cmbhesap.Text)
            ReadBL2 = CmdBL2.ExecuteReader
            ReadBL2.Read()

            lblhesapkod.Text = ReadBL2("hsp_kod").ToString
            lblhesapbakiye.Text = paraformat(ReadBL2("hsp_bakiye").ToString, "2", True)

            DBBL2.Close()

        Catch ex As Exception
            lblhesapkod.Text = "0" : lblhesapbakiye.Text = "0"
            DBBL2.Close()
        End Try
    End Sub

    Private Sub cmbhesap_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbhesap.LostFocus
        If cmbhesap.Text <> "" Then
            hesappbilgial()
        End If
    End Sub

    Private Sub cmm_kaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_kaydet.Click
        kayitislemler()
    End Sub

    Private Sub btnvazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnvazgec.Click
        ' Cancel locks the form without clearing it; New is what clears it.
        xacilisset()
    End Sub

    Private Sub cmm_vazgec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmm_vazgec.Click
        xacilisset()
    End Sub

    Private Sub btnxc1_Click(sender As Object, e As EventArgs) Handles btnxc1.Click
        ' Opens the lookup form whatever type is selected in cmbtur.
        frm_aracari.Show() : frm_aracari.belirle("BNKISLM")
    End Sub

    Private Sub cmbkart_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbkart.SelectedIndexChanged

    End Sub
End Class
