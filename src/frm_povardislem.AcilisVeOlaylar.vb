' Shows one fuel-station shift's cash summary and drives its acceptance step. belirle is the entry
' point: it keeps the station and shift ids in labels, reads the shift row into amount labels with
' vrdbilgial, and derives the totals and surplus/deficit with ackfazlahesapla. The first letter of
' the status decides which buttons are enabled. Each detail button opens a child form and hands it
' the same id, station, status and opening date. kabulmenu calls kapanisislem on every visible
' child form, rereads and recalculates the figures, and preselects the surplus/deficit allocation
' from registry defaults, which the rd1–rd4 handlers can then change through the shared fields
' afperkod, aaftip, aakasa and aakart.
Imports System.Data.SqlClient
Imports InposExt.Net
Partial Public Class frm_povardislem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fixes the window size, hides the acceptance group and the tab control until kabulmenu shows
    ''' them, and fills the cash-register combo once per load.
    ''' </summary>
    Private Sub frm_povardislem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = 530
        Me.Height = 572
        GroupKabul.Visible = False
        GroupKabul.Top = 312
        GroupKabul.Height = 194
        GroupKabul.Width = 502
        cmbkasa.Items.Clear()
        cmb_yukleKasa(cmbkasa)
        TabC1.Visible = False
        prbar.Maximum = 100
    End Sub

    ''' <summary>
    ''' The order matters: vrdbilgial must fill the amount labels before ackfazlahesapla reads them,
    ''' and DoEvents lets the form repaint before the list-filling calls run.
    ''' </summary>
    Public Sub belirle(vrd_id_ As String, ada_ As String)
        lblvrdid.Text = vrd_id_
        lblada.Text = ada_

        GroupKabul.Left = 207
        GroupKabul.Visible = False
        cmkaismenu.Enabled = True
        TabC1.Visible = False

        vrdbilgial()
        ackfazlahesapla()
        Application.DoEvents()

        prsislemdoldur()
        tahhislemdoldur()

        veresiyedoldur()

        perislemtara()


    End Sub
    Private Sub btn_kapat_Click(sender As Object, e As EventArgs) Handles btn_kapat.Click
        xmesaj(Me.Text, "Kapatıldı..", False)

        Me.Close()
    End Sub
    ''' <summary>
    ''' Each label's Text * 1 relies on VB late-bound conversion of the label text to a number. The
    ''' result is outflows minus inflows, so inflows of 1000 and outflows of 1050 give 50, shown as
    ''' "Hesap Fazlası" on green. This overwrites the acikfazla value that vrdbilgial read.
    ''' </summary>
    Public Sub ackfazlahesapla()
        lbltoplamgiris.Text = (lblsayacli.Text * 1) + (lblemtia.Text * 1) + (lblnkttahsil.Text * 1) + (lblgelir.Text * 1) + (lblkkttahsil.Text * 1)
        lbltoplamcikis.Text = (lblbnkhavale.Text * 1) + (lblchveresiye.Text * 1) + (lblprsveresiye.Text * 1) + (lblkktsatislar.Text * 1) + (lblnakitodemeler.Text * 1) + (lblprsavans.Text * 1) + (lblprsteslimat.Text * 1) + (lblgiderler.Text * 1)

        lblacikfazla.Text = (lbltoplamcikis.Text * 1) - (lbltoplamgiris.Text * 1)

        Label34.Text = "Hesap Durumu :"

        ' A result of exactly zero keeps the "Hesap Durumu :" caption and resets BackColor to its
        ' default.
        If (lblacikfazla.Text * 1) > 0 Then
            Label34.Text = "Hesap Fazlası :"
            lblacikfazla.BackColor = Color.LightGreen
        ElseIf (lblacikfazla.Text * 1) < 0 Then
            Label34.Text = "Hesap Açığı :"
            lblacikfazla.BackColor = Color.LightPink
        Else
            lblacikfazla.ResetBackColor()
        End If

        ' Formatting comes last because the sign checks above need the unformatted numeric text.
        lbltoplamgiris.Text = paraformat(lbltoplamgiris.Text, "2", True)
        lbltoplamcikis.Text = paraformat(lbltoplamcikis.Text, "2", True)
        lblacikfazla.Text = paraformat(lblacikfazla.Text, "2", True)
    End Sub
    Public Sub vrdbilgial()
        Try
            ' The key is the station text followed directly by the shift id, so station "12" and
            ' shift "345" look up "12345".
            cmd2S = New SqlClient.SqlCommand("Select * from tbl_pvrdada where pvradaid = @pvradaid", conS)
            cmd2S.Parameters.AddWithValue("@pvradaid", lblada.Text & lblvrdid.Text)
            dread2S = cmd2S.ExecuteReader

            ' The result of Read() is not checked. With no row, the first Item call throws, and the
            ' Catch shows the error and sets the figures to 0.
            dread2S.Read()
            lblsprskod.Text = dread2S.Item("sprskod").ToString
            lblsprsad.Text = dread2S.Item("sprsad").ToString
            lblacltarih.Text = dread2S.Item("actarih").ToString
            lblvrddurum.Text = dread2S.Item("pvdurum").ToString

            ' Each column goes through ToString * 1 before formatting. A value that does not
            ' convert, such as an empty string from a null column, throws and lands in the Catch.
            lblsayacli.Text = paraformat(dread2S.Item("sayacli").ToString * 1, "2", True)
            lblemtia.Text = paraformat(dread2S.Item("emtia").ToString * 1, "2", True)
            lblnkttahsil.Text = paraformat(dread2S.Item("nkttahsilat").ToString * 1, "2", True)
            lblnakitodemeler.Text = paraformat(dread2S.Item("nktchodeme").ToString * 1, "2", True)
            lblprsavans.Text = paraformat(dread2S.Item("nktphodeme").ToString * 1, "2", True)
            lblgelir.Text = paraformat(dread2S.Item("gelir").ToString * 1, "2", True)
            lblgiderler.Text = paraformat(dread2S.Item("gider").ToString * 1, "2", True)
            lblchveresiye.Text = paraformat(dread2S.Item("veresiyech").ToString * 1, "2", True)
            lblprsveresiye.Text = paraformat(dread2S.Item("veresiyeph").ToString * 1, "2", True)
            lblkkttahsil.Text = paraformat(dread2S.Item("kktchtahsilat").ToString * 1, "2", True)
            lblkktsatislar.Text = paraformat(dread2S.Item("kktsatis").ToString * 1, "2", True)
            lblprsteslimat.Text = paraformat(dread2S.Item("prsteslimat").ToString * 1, "2", True)
            lblacikfazla.Text = paraformat(dread2S.Item("acikfazla").ToString * 1, "2", True)
            lblackfazlatur.Text = dread2S.Item("acfzkrstur").ToString
            lblackfazlakod.Text = dread2S.Item("acfzkrskod").ToString
            lblackfazlaad.Text = dread2S.Item("acfzkrsad").ToString
            lblvrdad.Text = dread2S.Item("acfzkrsad").ToString

            ' The bank figure is shown as a net value: 500 incoming minus 200 outgoing gives 300.
            lblbnkhavale.Text = paraformat(dread2S.Item("glnbnkhvl").ToString * 1 - dread2S.Item("gdnbnkhvl").ToString * 1, "2", True)

            dread2S.Close()
            cmd2S.Dispose()
        Catch ex As Exception
            dread2S.Close()
            cmd2S.Dispose()
            ' Only the amount labels are reset. The zeros let ackfazlahesapla still compute (all
            ' zeros gives 0), while the text labels keep their earlier values.
            For Each l As Label In {lblsayacli, lblemtia, lblnkttahsil, lblnakitodemeler, lblprsavans, lblgelir, lblgiderler, lblchveresiye, lblprsveresiye, lblkkttahsil, lblkktsatislar, lblprsteslimat, lblacikfazla, lblbnkhavale}
                l.Text = "0"
            Next
            xmesaj(Me.Text, "Vardiya Bilgileri Okunamadı ! " & ex.Message, True)
        End Try

        ' Runs whether or not the read succeeded, so after a failure the status label's previous
        ' text decides the button state.
        If lblvrddurum.Text.Substring(0, 1) = "A" Then
            Panel4.BackColor = Color.Green
            drm_v_acik()
        Else
            Panel4.BackColor = Color.Red
            drm_v_kapali()
        End If
        ' A date that fails to convert is ignored and leaves the picker's value unchanged.
        Try
            dtkaptarih.Value = CDate(lblacltarih.Text)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Differs from drm_v_acik only in three controls: for a closed shift, acceptance and save are
    ''' disabled and cancel is enabled.
    ''' </summary>
    Public Sub drm_v_kapali()
        btn_sayacli.Enabled = True
        btn_emtia.Enabled = True
        btn_tahsilat.Enabled = True
        btn_nakodeme.Enabled = True
        btn_gelgit.Enabled = True
        btn_kkt.Enabled = True
        btn_veresiye.Enabled = True
        btn_kabul.Enabled = False
        cmm_kaydet.Enabled = False
        btn_vliste.Enabled = True
        cmm_vliste.Enabled = True
        btn_vrapor.Enabled = True
        cmm_yeni.Enabled = True
        btn_iptal.Enabled = True
        cmm_ipta.Enabled = True

    End Sub
    ''' <summary>
    ''' For an open shift, acceptance and save are enabled and cancel is disabled; every other
    ''' button listed is enabled in both states.
    ''' </summary>
    Public Sub drm_v_acik()
        btn_sayacli.Enabled = True
        btn_emtia.Enabled = True
        btn_tahsilat.Enabled = True
        btn_nakodeme.Enabled = True
        btn_gelgit.Enabled = True
        btn_kkt.Enabled = True
        btn_veresiye.Enabled = True
        btn_kabul.Enabled = True
        cmm_kaydet.Enabled = True
        btn_vliste.Enabled = True
        cmm_vliste.Enabled = True
        btn_vrapor.Enabled = True
        cmm_yeni.Enabled = True
        btn_iptal.Enabled = False
        cmm_ipta.Enabled = False

    End Sub
    ''' <summary>
    ''' Escape pressed while this button has focus closes the whole form.
    ''' </summary>
    Private Sub btn_sayacli_KeyPress(sender As Object, e As KeyPressEventArgs) Handles btn_sayacli.KeyPress
        If e.KeyChar = ChrW(Keys.Escape) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub
    Private Sub cmm_yeni_Click(sender As Object, e As EventArgs) Handles cmm_yeni.Click
        frm_povaryeni.Show()
    End Sub

    Private Sub btn_vliste_Click(sender As Object, e As EventArgs) Handles btn_vliste.Click
        frm_povardliste.Show()
        frm_povardliste.listeyukle()
    End Sub

    Private Sub cmm_vliste_Click(sender As Object, e As EventArgs) Handles cmm_vliste.Click
        frm_povardliste.Show()
        frm_povardliste.listeyukle()
    End Sub

    ''' <summary>
    ''' Every detail button follows this pattern: Show first, then belirle with this shift's id,
    ''' station, status and opening date, so the child form works on the same shift.
    ''' </summary>
    Private Sub btn_sayacli_Click(sender As Object, e As EventArgs) Handles btn_sayacli.Click
        frm_povsayacli.Show()
        frm_povsayacli.belirle(lblvrdid.Text, lblada.Text, lblvrddurum.Text, lblacltarih.Text)
    End Sub

    Private Sub btn_emtia_Click(sender As Object, e As EventArgs) Handles btn_emtia.Click
        frm_povemtia.Show()
        frm_povemtia.belirle(lblvrdid.Text, lblada.Text, lblvrddurum.Text, lblacltarih.Text)
    End Sub

    Private Sub btn_tahsilat_Click(sender As Object, e As EventArgs) Handles btn_tahsilat.Click
        frm_povanakittah.Show()
        frm_povanakittah.belirle(lblvrdid.Text, lblada.Text, lblvrddurum.Text, lblacltarih.Text)
    End Sub

    Private Sub btn_nakodeme_Click(sender As Object, e As EventArgs) Handles btn_nakodeme.Click
        frm_povanakitode.Show()
        frm_povanakitode.belirle(lblvrdid.Text, lblada.Text, lblvrddurum.Text, lblacltarih.Text)
    End Sub

    Private Sub btn_gelgit_Click(sender As Object, e As EventArgs) Handles btn_gelgit.Click
        frm_povardgelgit.Show()
        frm_povardgelgit.belirle(lblvrdid.Text, lblada.Text, lblvrddurum.Text, lblacltarih.Text)
    End Sub

    Private Sub btn_kkt_Click(sender As Object, e As EventArgs) Handles btn_kkt.Click
        frm_povardkkt.Show()
        frm_povardkkt.belirle(lblvrdid.Text, lblada.Text, lblvrddurum.Text, lblacltarih.Text)
    End Sub

    Private Sub btn_veresiye_Click(sender As Object, e As EventArgs) Handles btn_veresiye.Click
        frm_povardveresiye.Show()
        frm_povardveresiye.belirle(lblvrdid.Text, lblada.Text, lblvrddurum.Text, lblacltarih.Text)
    End Sub

    Private Sub btn_kabul_Click(sender As Object, e As EventArgs) Handles btn_kabul.Click
        ' Acceptance runs only for an open shift, the same "A" test that vrdbilgial uses to enable
        ' btn_kabul.
        If lblvrddurum.Text.Substring(0, 1) = "A" Then
            kabulmenu()
        End If
    End Sub
    Public Sub cemesajekle(mesaj_ As String)
        ' TimeOfDay's first eight characters give the time as HH:MM:SS, so a line reads like
        ' "14:05:09  >message". The new line is then scrolled into view, and any error from that
        ' is ignored.
        lvkm.Items.Add(Now.TimeOfDay.ToString.Substring(0, 8) & "  >" & mesaj_)
        Try
            lvkm.Items.Item(lvkm.Items.Count - 1).EnsureVisible()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' All three values default to "0" when the registry value is missing. If an exception occurs,
    ''' only aaftip is reset, and aakasa and aakart keep their earlier values.
    ''' </summary>
    Public Sub tarzbilgioku()

        Try
            aaftip = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\PVRD\", "ATAKTIP", "0")
            aakasa = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\PVRD\", "NAKITKS", "0")
            aakart = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\TorviDex\PVRD\", "ATAFKRT", "0")
        Catch ex As Exception
            aaftip = "0"
        End Try

    End Sub

    Public Sub kabulmenu()
        lvkm.Items.Clear()


        TabC1.Visible = True
        TabC1.Left = 7
        TabC1.Top = GroupBox2.Top
        TabC1.Height = GroupBox2.Height - 14
        TabC1.Width = GroupBox2.Width + 2

        ' nacik counts how many child forms were open and received kapanisislem; nothing in this
        ' form reads it afterwards.
        nacik = 0

        If frm_povanakitode.Visible = True Then
            nacik = nacik + 1
            frm_povanakitode.kapanisislem()
        End If
        If frm_povanakittah.Visible = True Then
            nacik = nacik + 1
            frm_povanakittah.kapanisislem()
        End If
        If frm_povardgelgit.Visible = True Then
            nacik = nacik + 1
            frm_povardgelgit.kapanisislem()
        End If
        If frm_povardkkt.Visible = True Then
            nacik = nacik + 1
            frm_povardkkt.kapanisislem()
        End If
        If frm_povardveresiye.Visible = True Then
            nacik = nacik + 1
            frm_povardveresiye.kapanisislem()
        End If
        If frm_povemtia.Visible = True Then
            nacik = nacik + 1
            frm_povemtia.kapanisislem()
        End If
        If frm_povsayacli.Visible = True Then
            nacik = nacik + 1
            frm_povsayacli.kapanisislem()
        End If

        ' The reread and recalculation run after every open child form has had kapanisislem and
        ' pending UI events have been processed.
        Application.DoEvents()
        vrdbilgial()
        ackfazlahesapla()

        GroupKabul.Left = 7
        GroupKabul.Visible = True
        cmkaismenu.Enabled = False

        tarzbilgioku()
        cmbkart.Items.Clear()
        ' Maps the stored type to a radio button: "0", empty or "GPE" select rd1 and code GPE,
        ' "ADS" selects rd2 (code ADA), "GDK" selects rd3 (SGG), and "PRI" selects rd4. Any other
        ' value leaves the radios, the card list and lbldgttur unchanged. Setting Checked on a
        ' radio that was not already checked also fires its CheckedChanged handler, which rebuilds
        ' cmbkart again and logs a change message.
        If aaftip = "0" Or aaftip = "" Then
            rd1.Checked = True
            cmbkart.Items.Add("1-Görevli Personeller")
            cmbkart.SelectedIndex = 0
            lbldgttur.Text = "GPE"
        Else
            If aaftip = "GPE" Then
                rd1.Checked = True
                cmbkart.Items.Add("1-Görevli Personeller")
                cmbkart.SelectedIndex = 0
                lbldgttur.Text = "GPE"
            ElseIf aaftip = "ADS" Then
                rd2.Checked = True
                cmbkart.Items.Add(lblsprsad.Text)
                cmbkart.SelectedIndex = 0
                lbldgttur.Text = "ADA"
                afperkod = lblsprskod.Text
            ElseIf aaftip = "GDK" Then
                rd3.Checked = True
                cmb_ggyukle_gider(cmbkart)
                lbldgttur.Text = "SGG"
                Try
                    ' The stored card text may not match any loaded expense card, so any error
                    ' from assigning it is ignored.
                    cmbkart.Text = aakart
                Catch ex As Exception

                End Try

            ElseIf aaftip = "PRI" Then
                rd4.Checked = True
                cmbkart.Items.Add("4-Personel İşlemlerine Göre")
                cmbkart.SelectedIndex = 0
                lbldgttur.Text = "PRI"
                afperkod = "0"

            End If

        End If
        Try
            cmbkasa.Text = aakasa
        Catch ex As Exception

        End Try

        ' This runs after every branch above, so afperkod leaves this method as "0" unless the
        ' shift supervisor type was chosen.
        If lbldgttur.Text <> "ADA" Then afperkod = "0"
        btnkaydet.Enabled = True

        cemesajekle("Vardiya Kabul İşlemi Bekleniyor..")
        cemesajekle("Açık Fazla Türü : " & cmbkart.Text)

        Try
            cmbkasa.Focus()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Undoes kabulmenu's layout and restores the same state that belirle sets up.
    ''' </summary>
    Private Sub btnvazgec_Click(sender As Object, e As EventArgs) Handles btnvazgec.Click
        GroupKabul.Left = 207
        GroupKabul.Visible = False
        cmkaismenu.Enabled = True
        TabC1.Visible = False
    End Sub
    ''' <summary>
    ''' Enter moves focus from the cash-register combo to the card combo, matching the order in
    ''' which kabulmenu focuses them.
    ''' </summary>
    Private Sub cmbkasa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbkasa.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            e.Handled = True
            cmbkart.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Only the supervisor option puts a person code into afperkod, taken from the shift row read
    ''' by vrdbilgial.
    ''' </summary>
    Private Sub rd2_CheckedChanged(sender As Object, e As EventArgs) Handles rd2.CheckedChanged
        If rd2.Checked = True Then
            cmbkart.Items.Clear()
            cmbkart.Items.Add(lblsprsad.Text)
            cmbkart.SelectedIndex = 0
            lbldgttur.Text = "ADA"
            afperkod = lblsprskod.Text
            cemesajekle("Açık Fazla Türü : 2-Vardiya Sorumlusu Olarak Değiştirildi.")
        End If
    End Sub

    Private Sub rd1_CheckedChanged(sender As Object, e As EventArgs) Handles rd1.CheckedChanged
        If rd1.Checked = True Then
            cmbkart.Items.Clear()
            cmbkart.Items.Add("1-Görevli Personeller")
            cmbkart.SelectedIndex = 0
            lbldgttur.Text = "GPE"
            afperkod = "0"
            cemesajekle("Açık Fazla Türü : 1-Görevli Personeller Olarak Değiştirildi.")
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other options, no item is preselected here and afperkod is left untouched.
    ''' </summary>
    Private Sub rd3_CheckedChanged(sender As Object, e As EventArgs) Handles rd3.CheckedChanged
        If rd3.Checked = True Then
            cmbkart.Items.Clear()
            cmb_ggyukle_gider(cmbkart)
            lbldgttur.Text = "SGG"
            cemesajekle("Açık Fazla Türü : 3-Seçili Gider Kartı Olarak Değiştirildi.")
        End If
    End Sub

    ''' <summary>
    ''' Like rd1, this option clears afperkod to "0" because no single person is charged.
    ''' </summary>
    Private Sub rd4_CheckedChanged(sender As Object, e As EventArgs) Handles rd4.CheckedChanged
        If rd4.Checked = True Then
            cmbkart.Items.Clear()
            cmbkart.Items.Add("4-Personel İşlemlerine Göre")
            cmbkart.SelectedIndex = 0
            lbldgttur.Text = "PRI"
            cemesajekle("Açık Fazla Türü : 4-Personel İşlem Dağılımına Göre Olarak Değiştirildi.")
            afperkod = "0"
        End If
    End Sub
End Class
