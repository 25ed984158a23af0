' Reads record families from coneski1 or DB and writes them out through save routines that receive
' lblstrcn2.Text, one family per button. Each handler disables its button and empties that
' family's tables through lis_siliverDVR unless chksud is checked. It then runs its transfer
' methods in a fixed order, groups before cards, re-enables the button and turns it red. Each
' transfer walks a reader row by row, and most also post a nonzero balance as a "Devir" movement
' dated dttarih at 00:01. Readers and commands are shared form fields, so each method must close
' its reader or DB before the next method opens one.
Imports InposExt.Net
Imports System.Data.SqlServerCe
Imports System.Data.SqlClient
Imports System.IO.Stream
Imports System.IO.StreamReader
Partial Public Class frm_zzdevir
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the tbl_emtstk rows for the branch in txtsubeno, saves each one through
    ''' save_emtistokDVR and posts its vitrinmiktar through xemthrkDVR. An exception stops the loop
    ''' at the failing row and is logged through mesekle with True. Rows written before that point
    ''' stay written.
    ''' </summary>
    Public Sub emtstokaktar()
        'Sistemdeki Emtia Stoklarını Alalım
        Try

            ' txtsubeno.Text * 1 forces a numeric conversion, so a non-numeric branch number
            ' throws here and goes straight to Catch.
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_emtstk WHERE sbid =" & txtsubeno.Text * 1 & " order by stk_kod", coneski1)
            dread2S = cmd2S.ExecuteReader
            While dread2S.Read = True

                ' Multiplying the column text by 1 converts it to a number. A NULL column gives an
                ' empty string, which throws and ends the loop.
                emtmiktar = dread2S.Item("vitrinmiktar").ToString * 1

                ' With chk_emne checked, negative quantities are clamped: a vitrinmiktar of -3.5
                ' becomes "0" and posts no movement, while 12 stays 12. With it unchecked, -3.5 is
                ' kept.
                If chk_emne.Checked Then

                    If CDbl(emtmiktar) * 1 < 0 Then
                        emtmiktar = "0"
                    Else
                        emtmiktar = dread2S.Item("vitrinmiktar").ToString * 1
                    End If

                Else
                    emtmiktar = dread2S.Item("vitrinmiktar").ToString * 1
                End If

                ' A bit column read through ToString gives "True" or "False". This maps it to 1 or
                ' 0, and a NULL, which gives an empty string, also maps to 0.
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

                ' The card is saved with the possibly clamped emtmiktar. grpint goes through CDbl
                ' before CInt, so decimal text is accepted and rounded to the nearest integer,
                ' with ties going to even.
                save_emtistokDVR(dread2S.Item("emt_grp").ToString, dread2S.Item("stk_kod").ToString, dread2S.Item("stk_ad").ToString, dread2S.Item("aciklama").ToString, _
                dread2S.Item("aliskdv").ToString, dread2S.Item("min_miktar").ToString, dread2S.Item("departman").ToString, dread2S.Item("ozelkod1").ToString, dread2S.Item("ozelkod2").ToString, _
                0, innegsev, 0, 0, inbrmfdeg, 0, 0, 0, _
                dread2S.Item("birim").ToString, dread2S.Item("barkod").ToString, dread2S.Item("satisfiyat1").ToString, dread2S.Item("satisfiyat2").ToString, _
                dread2S.Item("promopuan").ToString, CInt(CDbl(dread2S.Item("grpint").ToString) * 1), dread2S.Item("prjkod").ToString, emtmiktar, dread2S.Item("alisfiyat").ToString, txtsubeno.Text * 1, lblstrcn2.Text)

                ' Lets the form repaint and handle pending messages between rows, because a long
                ' table otherwise freezes the window.
                Application.DoEvents()

                'Aktarım Yaparken Hareket Fişinde Kayıtlı Sayım Miktarından Varsa Sayım Miktardı Hareket Fiş Olarak da Gidiyor 
                'Stok Miktarında Değilse Giren İle
                '0 Ise Onu Demiyoruz
                If CDbl(emtmiktar) * 1 > 0 Then
                    ' A positive quantity goes in the fifth argument with "0" in the sixth; for
                    ' example, 12 posts 12 and "0".
                    xemthrkDVR(dread2S.Item("stk_kod").ToString, dttarih.Value.ToShortDateString + " 00:01", belgenoolustur, txtdaciklama.Text, CDbl(emtmiktar) * 1, "0", "Devir", dread2S.Item("alisfiyat").ToString, "0", "0", dread2S.Item("alisfiyat").ToString, dread2S.Item("satisfiyat1").ToString, "0", "Devir", "01012026", sidolustur,
                    "0", "0", CInt(CDbl(dread2S.Item("grpint").ToString) * 1), CInt(txtsubeno.Text * 1), txtsubeno.Text * 1, lblstrcn2.Text)
                ElseIf CDbl(emtmiktar) * 1 < 0 Then
                    ' A negative quantity is negated into the sixth argument; for example, -3.5
                    ' posts "0" and 3.5. A quantity of exactly 0 matches neither branch and posts
                    ' nothing.
                    xemthrkDVR(dread2S.Item("stk_kod").ToString, dttarih.Value.ToShortDateString + " 00:01", belgenoolustur, txtdaciklama.Text, "0", CDbl(emtmiktar) * -1, _
                    "Devir", dread2S.Item("alisfiyat").ToString, "0", "0", dread2S.Item("alisfiyat").ToString, dread2S.Item("satisfiyat1").ToString, "0", "Devir", "01012026", sidolustur,
                    "0", "0", CInt(CDbl(dread2S.Item("grpint").ToString) * 1), CInt(txtsubeno.Text * 1), txtsubeno.Text * 1, lblstrcn2.Text)
                End If
            End While
            ' The shared reader has to be closed before another method runs a command on coneski1
            ' or reuses dread2S.
            dread2S.Close()
            cmd2S.Dispose()

            tlme.Text = "EMT.Stoklar Aktarıldı"
            mesekle(False, "Emtia Stok Kartları Aktarıldı.")
        Catch eb1 As Exception

            ' Err.Description holds the caught exception's message. The reader and command are
            ' released afterwards so that the next transfer can open its own.
            mesekle(True, "Hata/Emtia Stok Kartları :" & Err.Description)
            dread2S.Close()
            cmd2S.Dispose()

        End Try

    End Sub

    ''' <summary>
    ''' When chksud is unchecked, the three tbl_pch tables are emptied first so that repeated runs
    ''' do not add duplicates. Groups are copied before cards.
    ''' </summary>
    Private Sub btnpch_Click(sender As System.Object, e As System.EventArgs) Handles btnpch.Click
        btnpch.Enabled = False

        If chksud.Checked = False Then
            lis_siliverDVR("tbl_pchgrp", conyeni1)
            lis_siliverDVR("tbl_pchmst", conyeni1)
            lis_siliverDVR("tbl_pchhrk", conyeni1)
            mesekle(False, "Önceki PCH.Aktarımlar Temizlendi..")
        End If
        pchgrupaktar()
        pchkartaktar()
        tlme.Text = "PCH Tamamlandı."
        btnpch.Enabled = True
        ' Turning the button and its chk_nepch option red leaves a visible trace that this
        ' transfer has already run.
        btnpch.ForeColor = Color.Red
        chk_nepch.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' Copies every tbl_pchmst row, with no sbid filter, through save_PCHmstDVR. Each nonzero
    ''' pcpubakiye is then posted as a "Devir" entry through save_vpro_islem.
    ''' </summary>
    Public Sub pchkartaktar()

        Try

            cmd2S = New SqlClient.SqlCommand("Select * From tbl_pchmst order by pch_kod", coneski1)
            dread2S = cmd2S.ExecuteReader
            While dread2S.Read = True
                gelenpuanbak = dread2S.Item("pcpubakiye").ToString * 1

                ' chk_nepch clamps only the posted entry. The card itself is still saved with the
                ' raw pcpubakiye below, so a card with -40 keeps -40 but posts nothing.
                If chk_nepch.Checked Then

                    If CDbl(gelenpuanbak) * 1 < 0 Then
                        gelenpuanbak = "0"
                    Else
                        gelenpuanbak = dread2S.Item("pcpubakiye").ToString * 1
                    End If
                Else
                    gelenpuanbak = dread2S.Item("pcpubakiye").ToString * 1
                End If


                ' pcdtarih is cut to its first 10 characters. A shorter or NULL value throws,
                ' which ends the loop through Catch and leaves later cards uncopied.
                save_PCHmstDVR(dread2S.Item("pcm_id").ToString, dread2S.Item("pch_grp").ToString, dread2S.Item("pch_kod").ToString, _
                               dread2S.Item("pch_ad").ToString, dread2S.Item("pcplaka").ToString, dread2S.Item("aciklama").ToString, _
                               dread2S.Item("ozelkod1").ToString, dread2S.Item("ozelkod2").ToString, dread2S.Item("pcadres").ToString, _
                               dread2S.Item("pcilce").ToString, dread2S.Item("pcil").ToString, dread2S.Item("pcvd").ToString, dread2S.Item("pcvn").ToString, _
                               dread2S.Item("pcevtel").ToString, dread2S.Item("pcistel").ToString, dread2S.Item("pcfax").ToString, dread2S.Item("pcgsm").ToString, _
                               dread2S.Item("pcemail").ToString, dread2S.Item("pcdtarih").ToString.Substring(0, 10), dread2S.Item("pcdogyer").ToString, dread2S.Item("pcmeslek").ToString, _
                                0, dread2S.Item("karttipi").ToString, dread2S.Item("kartdurum").ToString, dread2S.Item("kartno").ToString, dread2S.Item("asilkart").ToString, CInt(CDbl(dread2S.Item("proinc").ToString) * 1), dread2S.Item("prjkod").ToString, _
                               dread2S.Item("pcpubakiye").ToString, lblstrcn2.Text)


                'PCH.Puan Bakiyeye Puan Olarak Gidiyor Logo da Puan Girişi Olarak Gidiyor.
                If CDbl(gelenpuanbak) * 1 > 0 Then
                    ' A positive balance goes in the eighth argument with "0" in the seventh.
                    ' gelenpuanbak is also passed unchanged in two later positions.
                    save_vpro_islem(dread2S.Item("pch_kod").ToString, dread2S.Item("kartno").ToString, "Devir", dttarih.Value.ToShortDateString + " 00:01", belgenoolustur, txtdaciklama.Text, "0", gelenpuanbak, "Devir", "DVR", "Devir", gelenpuanbak, "1", gelenpuanbak, "0", "Devir", "Devir", CStr(0), _
                    "Devir", "0", "0", txtsubeno.Text * 1, lblstrcn2.Text)
                ElseIf CDbl(gelenpuanbak) * 1 < 0 Then
                    ' A negative balance is negated into the seventh argument, so -40 posts 40 and
                    ' "0". The later positions still carry -40.
                    save_vpro_islem(dread2S.Item("pch_kod").ToString, dread2S.Item("kartno").ToString, "Devir", dttarih.Value.ToShortDateString + " 00:01", belgenoolustur, txtdaciklama.Text, CDbl(gelenpuanbak) * -1, "0", "Devir", "DVR", "Devir", gelenpuanbak, "1", gelenpuanbak, "0", "Devir", "Devir", CStr(0),
                    "Devir", "0", "0", txtsubeno.Text * 1, lblstrcn2.Text)

                End If


            End While
            dread2S.Close()
            cmd2S.Dispose()
            tlme.Text = "PCH.Kartlar Aktarıldı"
            mesekle(False, "PCH Kartları Aktarıldı.")
        Catch en6 As Exception

            mesekle(True, "Hata/PCH Kartları :" & Err.Description)
            dread2S.Close()
            cmd2S.Dispose()

        End Try

    End Sub
    ''' <summary>
    ''' Copies each tbl_pchgrp row through save_pchgrp, using the connection string in lblstrCN.
    ''' DB.Open sits outside the Try, so a connection failure reaches btnpch_Click instead of being
    ''' logged.
    ''' </summary>
    Public Sub pchgrupaktar()

        DB.ConnectionString = lblstrCN.Text
        CmdSQL.Connection = DB
        DB.Open()

        Try
            CmdSQL.CommandText = "Select * From tbl_pchgrp order by pch_grp"
            ReadSQL = CmdSQL.ExecuteReader
            While ReadSQL.Read = True
                save_pchgrp(ReadSQL.Item("pchgrp_id").ToString, ReadSQL.Item("pch_grp").ToString, ReadSQL.Item("ilce").ToString, ReadSQL.Item("il").ToString, ReadSQL.Item("extra").ToString, lblstrcn2.Text)
            End While
            ' DB is closed on both the success and the error path. The next DB-based method sets
            ' ConnectionString again, which requires the connection to be closed.
            DB.Close()
            tlme.Text = "PCH.Gruplar Aktarıldı Lütfen Bekleyiniz.."
            mesekle(False, "PCH Grupları Aktarıldı..")
        Catch ex As Exception
            mesekle(True, "Hata/PCH Grupları :" & Err.Description)
            DB.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern as btnpch_Click for the tbl_prs tables: optional clearing, then
    ''' groups, then cards.
    ''' </summary>
    Private Sub btnprs_Click(sender As System.Object, e As System.EventArgs) Handles btnprs.Click
        btnprs.Enabled = False

        If chksud.Checked = False Then
            lis_siliverDVR("tbl_prsgrp", conyeni1)
            lis_siliverDVR("tbl_prsmst", conyeni1)
            lis_siliverDVR("tbl_prshrk", conyeni1)
            mesekle(False, "Önceki Prs.Aktarımlar Temizlendi..")
        End If
        prsgrupaktar()
        prskartaktar()

        tlme.Text = "PRS Tamamlandı."
        btnprs.Enabled = True
        btnprs.ForeColor = Color.Red
        chk_neprs.ForeColor = Color.Red

    End Sub
    ''' <summary>
    ''' Copies the tbl_prsmst rows of the branch through save_prsmstDVR and posts each nonzero
    ''' prsbakiye through xprshrk. It reads through DB, CmdSQL and ReadSQL rather than coneski1.
    ''' </summary>
    Public Sub prskartaktar()

        DB.ConnectionString = lblstrCN.Text
        CmdSQL.Connection = DB
        DB.Open()

        Try

            ' Str puts a leading space before a positive number and Trim removes it, so a branch
            ' of 3 gives the text "3".
            CmdSQL.CommandText = "Select * From tbl_prsmst where sbid =" & Trim(Str(txtsubeno.Text * 1)) & " order by prs_kod"
            ReadSQL = CmdSQL.ExecuteReader
            While ReadSQL.Read = True
                gelprsbak = ReadSQL.Item("prsbakiye").ToString * 1

                ' chk_neprs clamps negative balances to "0". Here the clamped value is also the
                ' one the card is saved with, unlike the tbl_pchmst transfer.
                If chk_neprs.Checked Then

                    If CDbl(gelprsbak) * 1 < 0 Then
                        gelprsbak = "0"
                    Else
                        gelprsbak = ReadSQL.Item("prsbakiye").ToString * 1
                    End If
                Else
                    gelprsbak = ReadSQL.Item("prsbakiye").ToString * 1
                End If


                ' Three bit columns become the 1/0 flags inpmrkvrd, inppvd and inpvrsye. These
                ' fields are shared, and ggkkartaktar overwrites them with its own values.
                If ReadSQL.Item("mrkvrd").ToString = "True" Then
                    inpmrkvrd = 1
                Else
                    inpmrkvrd = 0
                End If

                If ReadSQL.Item("pvdizn").ToString = "True" Then
                    inppvd = 1
                Else
                    inppvd = 0
                End If
                If ReadSQL.Item("mrkvrs").ToString = "True" Then
                    inpvrsye = 1
                Else
                    inpvrsye = 0
                End If

                save_prsmstDVR(ReadSQL.Item("prs_grp").ToString, ReadSQL.Item("prs_kod").ToString, ReadSQL.Item("prs_otokod").ToString, ReadSQL.Item("prs_ad").ToString, _
                               ReadSQL.Item("aciklama").ToString, ReadSQL.Item("ozelkod1").ToString, ReadSQL.Item("ozelkod2").ToString, ReadSQL.Item("adres").ToString, ReadSQL.Item("ilce").ToString, _
                               ReadSQL.Item("il").ToString, ReadSQL.Item("telefon").ToString, ReadSQL.Item("gsm").ToString, ReadSQL.Item("email").ToString, ReadSQL.Item("ptakiphesap").ToString, ReadSQL.Item("maasgunu").ToString, _
                               ReadSQL.Item("netmaas").ToString, ReadSQL.Item("sigortano").ToString, ReadSQL.Item("tckimlik").ToString, ReadSQL.Item("trhisbasi").ToString, ReadSQL.Item("trhissonu").ToString, _
                               ReadSQL.Item("durum").ToString, inpmrkvrd, inppvd, inpvrsye, 0, 0, CInt(CDbl(ReadSQL.Item("grpint").ToString) * 1), ReadSQL.Item("prjkod").ToString, "0", gelprsbak, txtsubeno.Text * 1, lblstrcn2.Text)

                If CDbl(gelprsbak) * 1 > 0 Then
                    ' A positive balance goes in the fifth argument, and a negative one is negated
                    ' into the sixth. A balance of 0 posts no movement.
                    xprshrk(ReadSQL.Item("prs_kod").ToString, dttarih.Value.ToShortDateString + " 00:01", belgenoolustur, txtdaciklama.Text, gelprsbak, "0", "Devir", "0", "Devir", "00001", sidolustur, "Devir Bakiye", txtsubeno.Text * 1, False, lblstrcn2.Text)
                ElseIf CDbl(gelprsbak) * 1 < 0 Then
                    xprshrk(ReadSQL.Item("prs_kod").ToString, dttarih.Value.ToShortDateString + " 00:01", belgenoolustur, txtdaciklama.Text, "0", CDbl(gelprsbak) * -1, "Devir", "0", "Devir", "00001", sidolustur, "Devir Bakiye", txtsubeno.Text * 1, False, lblstrcn2.Text)
                End If

            End While
            DB.Close()
            tlme.Text = "PRS.Kartlar Aktarıldı"
            mesekle(False, "PRS Kartları Aktarıldı.")
        Catch es6 As Exception
            mesekle(True, "Hata/PRS Kartları :" & Err.Description)
            DB.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Copies the tbl_prsgrp rows of the branch through save_prsgrp. As in the other DB-based
    ''' methods, DB.Open runs before the Try, so an open failure is not logged here.
    ''' </summary>
    Public Sub prsgrupaktar()

        DB.ConnectionString = lblstrCN.Text
        CmdSQL.Connection = DB
        DB.Open()

        Try

            CmdSQL.CommandText = "Select * From tbl_prsgrp where sbid =" & Trim(Str(txtsubeno.Text * 1)) & " order by prs_grp"
            ReadSQL = CmdSQL.ExecuteReader
            While ReadSQL.Read = True
                save_prsgrp(ReadSQL.Item("prsgrp_id").ToString, ReadSQL.Item("prs_grp").ToString, ReadSQL.Item("ilce").ToString, ReadSQL.Item("il").ToString,
                                   ReadSQL.Item("prmyuzde").ToString, ReadSQL.Item("avansmaasyz").ToString, txtsubeno.Text * 1, lblstrcn2.Text)
            End While
            DB.Close()
            tlme.Text = "PRS.Gruplar Aktarıldı"
            mesekle(False, "PRS Grupları Aktarıldı.")
        Catch ex As Exception
            mesekle(True, "Hata/PRS Grupları :" & Err.Description)
            DB.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Empties tbl_doviztan and tbl_emtbrm through conyeni1 every time it is called, regardless of
    ''' chksud.
    ''' </summary>
    Public Sub verisil_sabitler()
        lis_siliverDVR("tbl_doviztan", conyeni1)
        lis_siliverDVR("tbl_emtbrm", conyeni1)

        tlme.Text = "Sabit Veriler Silindi"
    End Sub
    ''' <summary>
    ''' tbl_ggmst has no group step, so only the cards and their movements are cleared and copied.
    ''' </summary>
    Private Sub btnggk_Click(sender As System.Object, e As System.EventArgs) Handles btnggk.Click
        btnggk.Enabled = False
        If chksud.Checked = False Then
            lis_siliverDVR("tbl_ggmst", conyeni1)
            lis_siliverDVR("tbl_gghrk", conyeni1)
            mesekle(False, "Önceki GGK.Aktarımlar Temizlendi..")
        End If

        ggkkartaktar()
        tlme.Text = "GGK Tamamlandı."
        btnggk.Enabled = True
        btnggk.ForeColor = Color.Red

    End Sub

    ''' <summary>
    ''' Copies the tbl_ggmst rows of the branch through save_ggkartDVR and posts balances through
    ''' xgelgithrk, but only for one group.
    ''' </summary>
    Public Sub ggkkartaktar()

        DB.ConnectionString = lblstrCN.Text
        CmdSQL.Connection = DB
        DB.Open()

        Try

            CmdSQL.CommandText = "Select * From tbl_ggmst where sbid =" & Trim(Str(txtsubeno.Text * 1)) & " order by gg_kod"
            ReadSQL = CmdSQL.ExecuteReader
            While ReadSQL.Read = True


                ' Only rows whose gg_grp is exactly "Demirbaş" carry ggbakiye. Every other group
                ' is saved with "0" and therefore never gets a movement.
                If ReadSQL.Item("gg_grp").ToString = "Demirbaş" Then
                    gelggkbak = ReadSQL.Item("ggbakiye").ToString * 1
                Else
                    gelggkbak = "0"
                End If

                If ReadSQL.Item("maracikfazla").ToString = "True" Then
                    inpmrkvrd = 1
                Else
                    inpmrkvrd = 0
                End If

                ' gdrm is compared with the text "1", not "True", so only a value whose text is
                ' exactly "1" sets the flag.
                If ReadSQL.Item("gdrm").ToString = "1" Then
                    inppvd = 1
                Else
                    inppvd = 0
                End If
                ' The branch number comes before the balance in this call, which is the reverse of
                ' the order in save_prsmstDVR.
                save_ggkartDVR(ReadSQL.Item("gg_grp").ToString, ReadSQL.Item("gg_kod").ToString, ReadSQL.Item("gg_ad").ToString, _
                                ReadSQL.Item("aciklama").ToString, ReadSQL.Item("ozelkod1").ToString, ReadSQL.Item("ozelkod2").ToString, ReadSQL.Item("vadefarkyzd").ToString, ReadSQL.Item("kdvyzde").ToString, ReadSQL.Item("birimfiyat").ToString, _
                               ReadSQL.Item("uyarilimit").ToString, ReadSQL.Item("gdrdag").ToString, inpmrkvrd, 0, 0, 0, CInt(CDbl(ReadSQL.Item("grpint").ToString) * 1), inppvd, ReadSQL.Item("prjkod").ToString, txtsubeno.Text * 1, gelggkbak, lblstrcn2.Text)


                If ReadSQL.Item("gg_grp").ToString = "Demirbaş" Then
                    If CDbl(gelggkbak) * 1 > 0 Then
                        ' A positive balance goes in the fifth argument, and a negative one is
                        ' negated into the sixth. grpint is rounded with CInt(CDbl()) as it is for
                        ' the card.
                        xgelgithrk(ReadSQL.Item("gg_kod").ToString, dttarih.Value.ToShortDateString + " 00:01", belgenoolustur, txtdaciklama.Text, gelggkbak, "0", "Devir", "0", "Devir", "00001", sidolustur, "Devir Bakiye", CInt(CDbl(ReadSQL.Item("grpint").ToString) * 1), txtsubeno.Text * 1, lblstrcn2.Text, False)

                    ElseIf CDbl(gelggkbak) * 1 < 0 Then
                        xgelgithrk(ReadSQL.Item("gg_kod").ToString, dttarih.Value.ToShortDateString + " 00:01", belgenoolustur, txtdaciklama.Text, "0", CDbl(gelggkbak) * -1, "Devir", "0", "Devir", "00001", sidolustur, "Devir Bakiye", CInt(CDbl(ReadSQL.Item("grpint").ToString) * 1), txtsubeno.Text * 1, lblstrcn2.Text, False)

                    End If
                End If

            End While
            DB.Close()
            mesekle(False, "GGK Kartları Aktarıldı.")

            tlme.Text = "GGK.Kartlar Aktarıldı"
        Catch eb6 As Exception
            mesekle(True, "Hata/GGK Kartları :" & Err.Description)
            DB.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Clears four tbl_bnk tables unless chksud is checked, then runs the bank transfers in a fixed
    ''' order, with pending slips last.
    ''' </summary>
    Private Sub btnbnk_Click(sender As System.Object, e As System.EventArgs) Handles btnbnk.Click
        btnbnk.Enabled = False

        If chksud.Checked = False Then
            lis_siliverDVR("tbl_bnkgrp", conyeni1)
            lis_siliverDVR("tbl_bnkhsp", conyeni1)
            lis_siliverDVR("tbl_bnkdet", conyeni1)
            lis_siliverDVR("tbl_bnkposdkrt", conyeni1)
            mesekle(False, "Önceki BNK.Aktarımlar Temizlendi..")

        End If

        bnkgrupaktar()
        bnkkartaktar()
        bnkposkritaktar()
        bekleyenslipaktar()

        tlme.Text = "BNK Tamamlandı."
        btnbnk.Enabled = True
        btnbnk.ForeColor = Color.Red
        chk_nebanka.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' Re-posts every tbl_bnkdet row with poshrk = 1 through xbnkhrk. The query has no sbid filter,
    ''' and each posting is stamped with the current txtsubeno.
    ''' </summary>
    Public Sub bekleyenslipaktar()

        Try

            cmd2S = New SqlClient.SqlCommand("Select * From tbl_bnkdet where poshrk = 1", coneski1)
            dread2S = cmd2S.ExecuteReader
            While dread2S.Read = True

                ' The row keeps its own belgeno, aciklama and islemtur but is dated dttarih at
                ' 00:01. borc and alacak are passed separately, so no sign split is needed. A NULL
                ' in either column throws and stops the remaining rows.
                xbnkhrk(dread2S.Item("hsp_kod").ToString, dttarih.Value.ToShortDateString + " 00:01", dread2S.Item("belgeno").ToString, dread2S.Item("aciklama").ToString,
                                   dread2S.Item("borc").ToString * 1, dread2S.Item("alacak").ToString * 1, dread2S.Item("islemtur").ToString, "TL", _
                               dread2S.Item("vrdno").ToString, "Devir", "00001", sidolustur, "Devir Bakiye", dread2S.Item("poskod").ToString, dread2S.Item("posbelgeid").ToString, 0, dread2S.Item("kmsyn").ToString, 1, dread2S.Item("bi_crt").ToString,
                               txtsubeno.Text * 1, False, lblstrcn2.Text)

            End While
            dread2S.Close()
            cmd2S.Dispose()
            tlme.Text = "BNK.Bekleyen Slipler Aktarıldı"
            mesekle(False, "BNK POS Bekleyen Slipler Aktarıldı.")

        Catch enn6 As Exception
            mesekle(True, "Hata/BNK POS Bekleyen Slipler :" & Err.Description)
            dread2S.Close()
            cmd2S.Dispose()

        End Try

    End Sub


End Class
