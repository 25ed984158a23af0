' Copies stock data for one branch from a source company's SQL Server database into a target
' company's database, logging each step to lv1 through mesekle. Company names and connection
' details come from TBL_FRMSET over the OleDb connection conAC. btnbaglan must run first: it reads
' both companies' settings, opens coneski1/coneski2 on the source and conyeni1 on the target, and
' fills lblstrCN and lblstrcn2 with connection strings. The transfer buttons then read this text.
' Source rows are filtered by sbid equal to the number in txtsubeno. Each stock quantity becomes
' an opening movement: a positive value goes in one amount argument, and a negative value is
' negated into the other.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class frm_zzdevir
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Lets only digits, backspace and comma reach the box. Any other key, Enter included, is
    ''' marked handled and dropped, so typing "a" does nothing while "3" is accepted.
    ''' </summary>
    Private Sub txtsubeno_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsubeno.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then e.Handled = True
        If Not Char.IsDigit(e.KeyChar) Then
            If Not e.KeyChar = ChrW(Keys.Back) Then
                If Not e.KeyChar = "," Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds the name of every TBL_FRMSET row with fakt = 1 to both company combos, in name order.
    ''' These names are later used to look up each company's settings.
    ''' </summary>
    Sub firmalaryukle()

        cmbfirma1.Items.Clear()

        Try
            CmdAc2 = New OleDbCommand("Select funvan From TBL_FRMSET where fakt =1  order by funvan", conAC)
            DreadAC2 = CmdAc2.ExecuteReader
            While DreadAC2.Read
                cmbfirma1.Items.Add(DreadAC2.Item("funvan").ToString)
                cmbfirma2.Items.Add(DreadAC2.Item("funvan").ToString)
            End While
            DreadAC2.Close()
            CmdAc2.Dispose()
        Catch ex As Exception
            DreadAC2.Close()
            CmdAc2.Dispose()
        End Try
        ' On an empty list, setting index 0 throws and the exception is swallowed. The combo then
        ' stays blank, and btnbaglan rejects a blank choice.
        Try
            cmbfirma1.SelectedIndex = 0
        Catch ex As Exception

        End Try
        Try
            cmbfirma2.SelectedIndex = 0
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' A warning adds the row with image 1, subitem "1" and a pink background. Otherwise the row
    ''' gets image 0, subitem "0" and white. Items(Count - 1) addresses the row just added.
    ''' </summary>
    Sub mesekle(ByVal uyari_ As Boolean, ByVal mesaj_ As String)
        If uyari_ Then
            lv1.Items.Add(mesaj_, 1)
            lv1.Items(lv1.Items.Count - 1).SubItems.Add("1")
            lv1.Items(lv1.Items.Count - 1).BackColor = Color.LightPink
        Else
            lv1.Items.Add(mesaj_, 0)
            lv1.Items(lv1.Items.Count - 1).SubItems.Add("0")
            lv1.Items(lv1.Items.Count - 1).BackColor = Color.White
        End If
    End Sub

    Private Sub frm_zzdevir_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Width = 900
        Me.Height = 626

        ' Only the company-selection group starts enabled, so a connection has to be made before
        ' any transfer group can be used.
        Gbox3.Enabled = False
        Gbox2.Enabled = False
        Gbox1.Enabled = True

        firmalaryukle()
        cmbakstok.Items.Clear()
        ' The default description is "Devir " followed by the year of dttarih's value when the
        ' form loads.
        txtdaciklama.Text = "Devir " & dttarih.Value.Year.ToString
    End Sub

    Private Sub btnbaglan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbaglan.Click
        ' When rakamkontrol returns 0 for the branch text, the branch number is reset to "1"
        ' before any query uses it.
        mm = rakamkontrol(txtsubeno.Text, False)
        If mm = 0 Then txtsubeno.Text = "1"

        ' Both companies must be chosen and must differ, because one is read from and the other is
        ' written to.
        If cmbfirma1.Text = "" Or cmbfirma2.Text = "" Then
            MsgBox("Firma Seçimi !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If cmbfirma1.Text = cmbfirma2.Text Then
            MsgBox("Eski ve Yeni Firmalar Aynı Olamaz !", MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        ' The button stays disabled after a successful connect and is re-enabled on every early
        ' exit below.
        Me.btnbaglan.Enabled = False
        firma1bilgial()
        firma2bilgial()


        ' The lookup routines blank the server name when their read fails, so an empty server here
        ' means at least one company's settings were not found.
        If fir2_server = "" Or fir1_server = "" Then
            MsgBox("Firma Bilgileri Okunamadı !", MsgBoxStyle.Exclamation)
            Me.btnbaglan.Enabled = True
            Exit Sub
        End If


        'firma bağlantılarının sağlanması


        bageski = False
        ' Both flags start False, and each connection routine sets its flag True only after Open
        ' succeeds.
        bagyeni = False
        firma1baglanti()
        firma2baglanti()


        ' The source connection is checked first; if it failed, no message about the target is
        ' logged.
        If bageski = False Then
            mesekle(True, "Eski Firma Bağlantı Sorunu !")
            Me.btnbaglan.Enabled = True
            Exit Sub
        Else
            mesekle(False, "Eski Firma Bağlantısı Başarılı")
        End If
        If bagyeni = False Then
            mesekle(True, "Yeni Firma Bağlantı Sorunu !")
            Me.btnbaglan.Enabled = True
            Exit Sub
        Else
            mesekle(False, "Yeni Firma Bağlantısı Başarılı")
        End If

        ' This reminder row is pink with image 1 like a warning, but its subitem is "0".
        lv1.Items.Add("YEDEK ALMAYI UNUTMAYINIZ !!", 1)
        lv1.Items(lv1.Items.Count - 1).SubItems.Add("0")
        lv1.Items(lv1.Items.Count - 1).BackColor = Color.LightPink

        ' Moves the form to the transfer stage and locks company selection, so the open
        ' connections keep matching the chosen companies.
        Gbox2.Enabled = True
        Gbox3.Enabled = False
        Gbox1.Enabled = False
        cmb_yukleakrstokKODDVR(cmbakstok, coneski1)

        Panel4.BackColor = Color.LightGreen


    End Sub


    ''' <summary>
    ''' Closes any earlier source connections, then opens two connections to the same source
    ''' database. A user of "*" selects integrated security, and any other value uses the stored
    ''' user and password. If either Open throws, bageski ends False even when the first connection
    ''' opened.
    ''' </summary>
    Sub firma1baglanti()

        Try
            If coneski1 IsNot Nothing Then coneski1.Close()
            If coneski2 IsNot Nothing Then coneski2.Close()
            If fir1_dbuser = "*" Then
                coneski1 = New SqlClient.SqlConnection("Data Source=" & fir1_server & ";Database=" & fir1_db & ";Integrated Security=SSPI;")
                coneski1.Open()
                bageski = True
            Else
                coneski1 = New SqlClient.SqlConnection("Data Source=" & fir1_server & ";Database=" & fir1_db & ";user=" & fir1_dbuser & ";password=" & fir1_dbpass & ";")
                coneski1.Open()
                bageski = True
            End If
            If fir1_dbuser = "*" Then
                coneski2 = New SqlClient.SqlConnection("Data Source=" & fir1_server & ";Database=" & fir1_db & ";Integrated Security=SSPI;")
                coneski2.Open()
                bageski = True

            Else
                coneski2 = New SqlClient.SqlConnection("Data Source=" & fir1_server & ";Database=" & fir1_db & ";user=" & fir1_dbuser & ";password=" & fir1_dbpass & ";")

                coneski2.Open()
                bageski = True
            End If

        Catch ex As Exception
            bageski = False
        End Try
        ' The source connection text is set outside the Try, so it is filled even when the
        ' connection fails. The group transfer routines open DB from this text.
        If fir1_dbuser = "*" Then
            Me.lblstrCN.Text = "Data Source=" & fir1_server & ";Database=" & fir1_db & ";Integrated Security=SSPI;"
        Else
            Me.lblstrCN.Text = "Data Source=" & fir1_server & ";Database=" & fir1_db & ";user=" & fir1_dbuser & ";password=" & fir1_dbpass & ";"
        End If




    End Sub
    ''' <summary>
    ''' Opens the single target connection, conyeni1. lblstrcn2 is filled only after Open succeeds,
    ''' so after a failure it keeps its earlier text.
    ''' </summary>
    Sub firma2baglanti()

        Try
            If conyeni1 IsNot Nothing Then conyeni1.Close()
            If fir2_dbuser = "*" Then
                conyeni1 = New SqlClient.SqlConnection("Data Source=" & fir2_server & ";Database=" & fir2_db & ";Integrated Security=SSPI;")
                conyeni1.Open()
                bagyeni = True
            Else
                conyeni1 = New SqlClient.SqlConnection("Data Source=" & fir2_server & ";Database=" & fir2_db & ";user=" & fir2_dbuser & ";password=" & fir2_dbpass & ";")
                conyeni1.Open()
                bagyeni = True
            End If
            If fir2_dbuser = "*" Then
                Me.lblstrcn2.Text = "Data Source=" & fir2_server & ";Database=" & fir2_db & ";Integrated Security=SSPI;"
            Else
                Me.lblstrcn2.Text = "Data Source=" & fir2_server & ";Database=" & fir2_db & ";user=" & fir2_dbuser & ";password=" & fir2_dbpass & ";"
            End If

        Catch ex As Exception
            bagyeni = False
        End Try

    End Sub
    ''' <summary>
    ''' Looks up the selected target company by name with a parameter. Read's result is not checked,
    ''' so when no row matches, Item throws and the catch blanks the catalog and server, which
    ''' btnbaglan detects.
    ''' </summary>
    Sub firma2bilgial()

        Try
            CmdAc1 = New OleDbCommand("Select * From TBL_FRMSET where funvan = ?", conAC)
            CmdAc1.Parameters.AddWithValue("?", cmbfirma2.Text)
            DreadAC1 = CmdAc1.ExecuteReader
            DreadAC1.Read()

            fir2_db = DreadAC1.Item("fkatalog").ToString
            fir2_dbuser = DreadAC1.Item("fkullanici").ToString
            fir2_dbpass = DreadAC1.Item("fsifre").ToString
            fir2_server = DreadAC1.Item("fserver").ToString

            DreadAC1.Close()
            CmdAc1.Dispose()
        Catch ex As Exception
            fir2_db = ""
            fir2_server = ""
            ' Style 48 is the exclamation icon, and the error number is shown as the title.
            MsgBox("Firma -2 Bilgileri Okunamadı !", 48, Err.Number)
            DreadAC1.Close()
            CmdAc1.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Same lookup as firma2bilgial, for the source company, filling the fir1_ fields.
    ''' </summary>
    Sub firma1bilgial()

        Try
            CmdAc1 = New OleDbCommand("Select * From TBL_FRMSET where funvan = ?", conAC)
            CmdAc1.Parameters.AddWithValue("?", cmbfirma1.Text)
            DreadAC1 = CmdAc1.ExecuteReader
            DreadAC1.Read()

            fir1_db = DreadAC1.Item("fkatalog").ToString
            fir1_dbuser = DreadAC1.Item("fkullanici").ToString
            fir1_dbpass = DreadAC1.Item("fsifre").ToString
            fir1_server = DreadAC1.Item("fserver").ToString

            DreadAC1.Close()
            CmdAc1.Dispose()
        Catch ex As Exception
            fir1_db = ""
            fir1_server = ""
            MsgBox("Firma -1 Bilgileri Okunamadı !", 48, Err.Number)
            DreadAC1.Close()
            CmdAc1.Dispose()
        End Try
    End Sub

    Private Sub btnakr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnakr.Click
        Me.btnakr.Enabled = False


        ' With chksud checked, the three target tables are not cleared and the copied rows are
        ' added to existing data.
        If chksud.Checked = False Then
            lis_siliverDVR("tbl_akrgrp", conyeni1)
            lis_siliverDVR("tbl_akrstk", conyeni1)
            lis_siliverDVR("tbl_akrhrk", conyeni1)
            mesekle(False, "Önceki Akr.Aktarımlar Temizlendi..")
        End If
        ' Groups are copied before stock cards.
        akrgrupaktar()
        akrstokaktar()


        tlme.Text = "Akr.Tamamlandı."
        Me.btnakr.Enabled = True
        ' The red colours stay after the run to show that this transfer has already been done.
        Me.btnakr.ForeColor = Color.Red
        Me.chk_akne.ForeColor = Color.Red


    End Sub
    Sub akrstokaktar()

        Try

            ' The branch text is converted to Double, then Str and Trim turn it back into text for
            ' the query; Trim removes the leading space Str gives positives, so "3" becomes "3".
            ' Non-numeric text throws and ends in the catch.
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_akrstk where sbid =" & Trim(Str(CType(txtsubeno.Text, Double) * 1)) & " order by stk_kod", coneski1)
            dread2S = cmd2S.ExecuteReader

            While dread2S.Read
                akrmiktarLt = CType(dread2S.Item("miktar_lt").ToString, Double) * 1

                ' When chk_akne is checked, a negative liter amount sets both liters and kilograms
                ' to zero, so no movement is written for that item.
                If chk_akne.Checked = True Then
                    If CType(akrmiktarLt, Double) * 1 < 0 Then
                        akrmiktarLt = "0"
                        akrmiktarKG = "0"
                    Else
                        akrmiktarLt = CType(dread2S.Item("miktar_lt").ToString, Double) * 1
                        akrmiktarKG = CType(dread2S.Item("miktar_kg").ToString, Double) * 1
                    End If
                Else
                    akrmiktarLt = CType(dread2S.Item("miktar_lt").ToString, Double) * 1
                    akrmiktarKG = CType(dread2S.Item("miktar_kg").ToString, Double) * 1

                End If
                ' Saves the stock card to the target with liters, kilograms, branch number and the
                ' target connection string.
                save_akarstokDVR(dread2S.Item("akr_grp").ToString, dread2S.Item("stk_kod").ToString, dread2S.Item("stk_ad").ToString, dread2S.Item("aciklama").ToString, _
                dread2S.Item("skesafet").ToString, dread2S.Item("satkdv").ToString, dread2S.Item("satisfiyat1").ToString, dread2S.Item("satisfiyat2").ToString, dread2S.Item("satisfiyat3").ToString, dread2S.Item("tnkkapasite").ToString, _
                dread2S.Item("min_miktar").ToString, dread2S.Item("oto_kod").ToString, dread2S.Item("ozelkod1").ToString, dread2S.Item("ozelkod2").ToString, dread2S.Item("birimotv").ToString, 0, _
                0, 0, 1, CType(dread2S.Item("grpint").ToString, Double) * 1, dread2S.Item("prjkod").ToString, akrmiktarLt, akrmiktarKG, dread2S.Item("alisfiyat").ToString, (CType(txtsubeno.Text, Double) * 1), lblstrcn2.Text)
                ' Keeps the form responsive during a long loop.
                Application.DoEvents()

                ' Picks the movement argument by sign: 120 liters gives 120 in the fifth argument
                ' and "0" in the sixth, while -250 gives "0" and 250. Zero writes no movement. The
                ' timestamp is the selected date followed by " 00:01".
                If CType(akrmiktarLt, Double) * 1 > 0 Then
                    xakarhrkDVR(dread2S.Item("stk_kod").ToString, dttarih.Value.ToShortDateString & " 00:01", belgenoolustur(), txtdaciklama.Text, CType(akrmiktarLt, Double) * 1, "0", "Devir", dread2S.Item("alisfiyat").ToString, _
                    "0", "0", (dread2S.Item("alisfiyat").ToString), dread2S.Item("satisfiyat1").ToString, "0", "Devir", "01012026", sidolustur(), "0", CType(dread2S.Item("grpint").ToString, Double) * 1, False, (CType(txtsubeno.Text, Double) * 1), lblstrcn2.Text)
                ElseIf CType(akrmiktarLt, Double) * 1 < 0 Then
                    xakarhrkDVR(dread2S.Item("stk_kod").ToString, dttarih.Value.ToShortDateString & " 00:01", belgenoolustur(), txtdaciklama.Text, "0", CType(akrmiktarLt, Double) * -1, "Devir", dread2S.Item("alisfiyat").ToString, _
                     "0", "0", (dread2S.Item("alisfiyat").ToString), dread2S.Item("satisfiyat1").ToString, "0", "Devir", "01012026", sidolustur(), "0", CType(dread2S.Item("grpint").ToString, Double) * 1, False, (CType(txtsubeno.Text, Double) * 1), lblstrcn2.Text)
                End If

            End While
            dread2S.Close()
            cmd2S.Dispose()

            tlme.Text = "Akr.Stoklar Aktarıldı"
            mesekle(False, "Akaryakıt Stok Kartları Aktarıldı.")

        Catch ex As Exception
            ' The error is logged and the loop stops at the failing row, but rows already saved
            ' stay in the target.
            mesekle(True, "Hata/Akaryakıt Stok Kartları :" & Err.Description)
            dread2S.Close()
            cmd2S.Dispose()


        End Try

    End Sub


    ''' <summary>
    ''' Uses the shared DB connection opened from lblstrCN, which is separate from coneski1, and
    ''' saves each group row to the target.
    ''' </summary>
    Sub akrgrupaktar()

        Try

            DB.ConnectionString = lblstrCN.Text
            CmdSQL.Connection = DB
            DB.Open()

            ' The branch is inserted as a number, so "3" produces "sbid =3".
            CmdSQL.CommandText = "Select * From tbl_akrgrp WHERE sbid =" & CType(txtsubeno.Text, Double) * 1 & " order by akr_grp"

            ReadSQL = CmdSQL.ExecuteReader
            While ReadSQL.Read
                save_akrgrp(ReadSQL.Item("akrgrp_id").ToString, ReadSQL.Item("akr_grp").ToString, ReadSQL.Item("kesafet").ToString, ReadSQL.Item("kdv").ToString, ReadSQL.Item("minsvy").ToString, lblstrcn2.Text, CType(txtsubeno.Text, Double) * 1)
            End While

            ' DB is closed on both paths because emtgrupaktar opens the same object again.
            DB.Close()
            mesekle(False, "Akaryakıt Grupları Aktarıldı.")
            tlme.Text = "Akr.Gruplar Aktarıldı"

        Catch ex As Exception
            mesekle(True, "Hata/Akaryakıt Grupları :" & Err.Description)
            DB.Close()
        End Try


    End Sub


    Private Sub btnemt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnemt.Click
        Me.btnemt.Enabled = False

        ' Unchecked: clears the target tables, then copies groups and stock cards. Checked: only
        ' emtstokaktar2 runs, which writes movement rows without group or card rows.
        If chksud.Checked = False Then

            lis_siliverDVR("tbl_emtgrp", conyeni1)
            lis_siliverDVR("tbl_emtstk", conyeni1)
            lis_siliverDVR("tbl_emthrk", conyeni1)

            mesekle(False, "Önceki Emt.Aktarımlar Temizlendi..")
            Application.DoEvents()
            emtgrupaktar()

            emtstokaktar()

        Else
            emtstokaktar2()
        End If




        Me.btnemt.Enabled = True
        Me.btnemt.ForeColor = Color.Red
        Me.chk_emne.ForeColor = Color.Red


        tlme.Text = "Emt.Tamamlandı."

    End Sub
    ''' <summary>
    ''' Same pattern as akrgrupaktar, for tbl_emtgrp through save_emtgrp.
    ''' </summary>
    Sub emtgrupaktar()

        Try
            DB.ConnectionString = Me.lblstrCN.Text
            CmdSQL.Connection = DB
            DB.Open()

            CmdSQL.CommandText = "Select * From tbl_emtgrp WHERE sbid =" & CType(txtsubeno.Text, Double) * 1 & " order by emt_grp"

            ReadSQL = CmdSQL.ExecuteReader
            While ReadSQL.Read
                save_emtgrp(ReadSQL.Item("emtgrp_id").ToString, ReadSQL.Item("emt_grp").ToString, ReadSQL.Item("departman").ToString, ReadSQL.Item("kdv").ToString, ReadSQL.Item("minmik").ToString, lblstrcn2.Text, CType(txtsubeno.Text, Double) * 1)
            End While
            DB.Close()
            tlme.Text = "EMT.Gruplar Aktarıldı Lütfen Bekleyiniz.."
            mesekle(False, "Emtia Grupları Aktarıldı.")

        Catch ex As Exception
            mesekle(True, "Hata/Emtia Grupları :" & Err.Description)
            DB.Close()

        End Try


    End Sub
    ''' <summary>
    ''' Reads every tbl_emtstk row for the branch and writes one opening movement per non-zero
    ''' vitrinmiktar value.
    ''' </summary>
    Sub emtstokaktar2()
        Try

            cmd2S = New SqlClient.SqlCommand("Select * From tbl_emtstk WHERE sbid =" & CType(txtsubeno.Text, Double) * 1 & " order by stk_kod", coneski1)
            dread2S = cmd2S.ExecuteReader
            While dread2S.Read
                emtmiktar = CType(dread2S.Item("vitrinmiktar").ToString, Double) * 1

                ' With chk_emne checked, a negative quantity becomes zero, so that item gets no
                ' movement.
                If chk_emne.Checked = True Then
                    If CType(emtmiktar, Double) * 1 < 0 Then
                        emtmiktar = "0"
                    Else
                        emtmiktar = CType(dread2S.Item("vitrinmiktar").ToString, Double) * 1
                    End If
                Else
                    emtmiktar = CType(dread2S.Item("vitrinmiktar").ToString, Double) * 1
                End If





                ' Bit columns are read as the text "True" and converted to 1 or 0.
                If dread2S.Item("negsev").ToString = "True" Then
                    innegsev = 1
                Else
                    innegsev = 0
                End If
                If dread2S.Item("pvrdfdeg").ToString = "True" Then
                    inbrmfdeg = 1
                Else
                    inbrmfdeg = 0
                End If
                Application.DoEvents()


                ' Same sign split as the fuel stocks: a positive amount goes in the fifth
                ' argument, and a negative one is negated into the sixth. The branch number is
                ' passed twice.
                If CType(emtmiktar, Double) * 1 > 0 Then

                    xemthrkDVR(dread2S.Item("stk_kod").ToString, dttarih.Value.ToShortDateString & " 00:01", belgenoolustur(), txtdaciklama.Text, CType(emtmiktar, Double) * 1, "0", "Devir", dread2S.Item("alisfiyat").ToString, _
                    "0", "0", (dread2S.Item("alisfiyat").ToString), dread2S.Item("satisfiyat1").ToString, "0", "Devir", "01012026", sidolustur(), "0", "0", CType(dread2S.Item("grpint").ToString, Double) * 1, (txtsubeno.Text) * 1, (txtsubeno.Text) * 1, lblstrcn2.Text)
                ElseIf CType(emtmiktar, Double) * 1 < 0 Then
                    xemthrkDVR(dread2S.Item("stk_kod").ToString, dttarih.Value.ToShortDateString & " 00:01", belgenoolustur(), txtdaciklama.Text, "0", CType(emtmiktar, Double) * -1, "Devir", dread2S.Item("alisfiyat").ToString, _
                     "0", "0", (dread2S.Item("alisfiyat").ToString), dread2S.Item("satisfiyat1").ToString, "0", "Devir", "01012026", sidolustur(), "0", "0", CType(dread2S.Item("grpint").ToString, Double) * 1, (txtsubeno.Text) * 1, (txtsubeno.Text) * 1, lblstrcn2.Text)
                End If

            End While
            ' After the reader is closed, the status label shows that the transfer is done.
            dread2S.Close()
            cmd2S.Dispose()
            tlme.Text = "EMT.Stoklar HTK Aktarıldı"
            mesekle(False, "Emtia Stok Kartları Aktarıldı.")

        Catch ex As Exception
            mesekle(True, "Hata/Emtia Stok Kartları :" & Err.Description)
            dread2S.Close()
            cmd2S.Dispose()


        End Try

    End Sub



End Class
