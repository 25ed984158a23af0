' Fills Windows Forms combo boxes with lookup values read from SQL Server tables, one public Sub
' per list. Each Sub builds a SqlCommand into the shared cmdR1 and runs it on conR, or on a
' connection passed in for one Sub. It streams the single selected column through the shared
' reader dreadR1, appends each value as a string item, then closes the reader, disposes the
' command and shows the first item as the combo text. The connection must already be open when a
' Sub is called. Because every Sub reassigns the same cmdR1 and dreadR1, a caller still using a
' reader held in dreadR1 loses it once one of these Subs runs. Any exception ends the load
' quietly, and items already added stay in the combo.
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Module Mod_combo

    ''' <summary>
    ''' Lists sayimno values of tbl_emtsymmst for the number shown in MDI1.lb_sube, newest tarih
    ''' first, so the item shown after loading is the one with the latest tarih. Items are appended
    ''' without clearing, so calling this twice on the same combo repeats every entry.
    ''' </summary>
    Public Sub cmb_emtsayimyukle(cmb_ As Windows.Forms.ComboBox)
        Try
            ' The sbid value is built from the label text. For text "3": "3" * 1 gives 3.0, CDbl
            ' keeps it, Str returns " 3" with a leading sign space, and Trim leaves "3", giving
            ' "where sbid =3". Text that is not numeric throws here, before any command runs, and
            ' the Catch leaves the combo as it was.
            cmdR1 = New SqlCommand("Select sayimno From tbl_emtsymmst where sbid =" & Trim(Str(CDbl(MDI1.lb_sube.Text * 1))) & " order by tarih DESC", conR)
            dreadR1 = cmdR1.ExecuteReader
            ' Each row adds one item in reader order, so the combo keeps the ORDER BY sequence. A
            ' NULL column value becomes an empty item, since DBNull.ToString returns an empty
            ' string.
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("sayimno").ToString)
            Loop
            ' The reader is closed before the command is disposed, so conR has no reader left open
            ' when control returns to the caller.
            dreadR1.Close()
            cmdR1.Dispose()
            ' With zero rows, Items(0) throws ArgumentOutOfRangeException, which the Catch
            ' swallows, so an empty result leaves the combo text unchanged.
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            ' This cleanup repeats the Close and Dispose calls, whose effect depends on where the
            ' failure happened. If the failure came before ExecuteReader, dreadR1 still refers to
            ' the reader from an earlier call, and that reader is what gets closed. The inner Try
            ' absorbs a failure of these calls, for example when dreadR1 has never been assigned.
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Lists stk_ad from tbl_akrstk for the current sbid, keeping only rows with stkkmp = 1 and
    ''' prjkod other than 'XR'.
    ''' </summary>
    Public Sub cmb_stokakryukle(cmb_ As Windows.Forms.ComboBox)
        Try
            ' Under SQL comparison rules, prjkod <> 'XR' also drops rows whose prjkod is NULL,
            ' because the comparison with NULL is unknown rather than true.
            cmdR1 = New SqlCommand("Select stk_ad from tbl_akrstk where prjkod <> 'XR' and sbid =" & Trim(Str(CDbl(MDI1.lb_sube.Text * 1))) & " and stkkmp = 1 order by stk_ad", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("stk_ad").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Lists gg_ad from tbl_ggmst where gdrm = 0 and gg_grp is 'Vade Farkı'. It runs the same query
    ''' as cmb_ggyukle_VadeFrk, so the two fill identical lists.
    ''' </summary>
    Public Sub cmb_ggyukle_giderVF(cmb_ As Windows.Forms.ComboBox)
        Try
            ' The group filter is a literal that must match the stored text exactly, including the
            ' dotless ı, for any row to appear.
            cmdR1 = New SqlCommand("Select gg_ad from tbl_ggmst where gdrm = 0 and gg_grp ='Vade Farkı' order by gg_ad", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("gg_ad").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Same pattern as the other gg loaders, filtered to gg_grp 'Fatura Masraf' with gdrm = 0.
    ''' </summary>
    Public Sub cmb_ggyukle_giderFM(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select gg_ad from tbl_ggmst where gdrm = 0 and gg_grp ='Fatura Masraf' order by gg_ad", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("gg_ad").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Loads gg_ad rows with gdrm = 0 whose gg_grp is exactly 'Gider'.
    ''' </summary>
    Public Sub cmb_ggyukle_gider(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select gg_ad from tbl_ggmst where gdrm = 0 and gg_grp ='Gider' order by gg_ad", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("gg_ad").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Takes every gg_grp except 'Fatura Masraf', so 'Gelir', 'Gider', 'Vade Farkı' and any other
    ''' group value all appear together. Rows whose gg_grp is NULL are left out, since &lt;&gt;
    ''' against NULL never evaluates true.
    ''' </summary>
    Public Sub cmb_ggyukle_gelirgider(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select gg_ad from tbl_ggmst where gdrm = 0 and gg_grp <> 'Fatura Masraf' order by gg_ad", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("gg_ad").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Same query as cmb_ggyukle_giderVF; only the spacing inside the SQL string differs, which
    ''' does not change the result.
    ''' </summary>
    Public Sub cmb_ggyukle_VadeFrk(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select gg_ad from tbl_ggmst where gdrm = 0 and  gg_grp ='Vade Farkı' order by gg_ad", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("gg_ad").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Loads gg_ad rows with gdrm = 0 whose gg_grp is exactly 'Gelir'.
    ''' </summary>
    Public Sub cmb_ggyukle_gelir(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select gg_ad from tbl_ggmst where gdrm = 0 and  gg_grp ='Gelir' order by gg_ad", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("gg_ad").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Lists every dovizad of tbl_doviztan with no filter, alphabetically, so the first name
    ''' alphabetically becomes the combo text.
    ''' </summary>
    Public Sub cmb_dovizyukle(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select dovizad from tbl_doviztan order by dovizad", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("dovizad").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' The narrowest akrstk list for the current sbid: it requires both sycbgl = 1 and yshazn = 1.
    ''' cmb_akrstokyukle_SYCART_icin drops the yshazn condition.
    ''' </summary>
    Public Sub cmb_akrstokyukle_SYCAZL_icin(cmb_ As Windows.Forms.ComboBox)
        Try
            ' The sbid part is built from MDI1.lb_sube the same way as in cmb_emtsayimyukle, so
            ' the label must hold a number when this runs.
            cmdR1 = New SqlCommand("Select stk_ad from tbl_akrstk where prjkod <> 'XR' and sbid =" & Trim(Str(CDbl(MDI1.lb_sube.Text * 1))) & " and sycbgl = 1 and yshazn = 1 order by stk_ad", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("stk_ad").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Lists stk_ad for the current sbid, excluding prjkod 'XR', with no other flag conditions.
    ''' </summary>
    Public Sub cmb_akrstokyukle(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select stk_ad from tbl_akrstk where prjkod <> 'XR' and sbid =" & Trim(Str(CDbl(MDI1.lb_sube.Text * 1))) & " order by stk_ad", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("stk_ad").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Requires sycbgl = 1 for the current sbid. Because yshazn is not checked, this returns every
    ''' row of cmb_akrstokyukle_SYCAZL_icin plus any with other yshazn values.
    ''' </summary>
    Public Sub cmb_akrstokyukle_SYCART_icin(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select stk_ad from tbl_akrstk where prjkod <> 'XR' and sbid =" & Trim(Str(CDbl(MDI1.lb_sube.Text * 1))) & " and sycbgl = 1 order by stk_ad", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("stk_ad").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Lists all ada_t values of tbl_vrdada in ascending order.
    ''' </summary>
    Public Sub cmb_adayukle(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select ada_t from tbl_vrdada order by ada_t", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("ada_t").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Lists every ch_grp of tbl_chgrp. cmb_yuklechkgrp runs the identical query.
    ''' </summary>
    Public Sub cmb_yuklechgrp(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select ch_grp from tbl_chgrp order by ch_grp", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("ch_grp").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Lists the birim values of tbl_emtstk rows whose stk_ad equals stokadi_. A name matching
    ''' several rows yields several units, and a name matching none leaves the combo unchanged
    ''' through the Items(0) failure.
    ''' </summary>
    Public Sub cmb_yukleemtbrmSTKDAN(cmb_ As Windows.Forms.ComboBox, stokadi_ As String)
        Try
            cmdR1 = New SqlCommand("Select birim from tbl_emtstk where stk_ad = @stk_ad order by birim", conR)
            ' If(stokadi_, "") replaces Nothing with an empty string, so the parameter always
            ' carries a value; a Nothing argument searches for an empty stk_ad instead of sending
            ' a null parameter.
            cmdR1.Parameters.AddWithValue("@stk_ad", If(stokadi_, ""))
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("birim").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Lists every ebirim of tbl_emtbrm with no filter.
    ''' </summary>
    Public Sub cmb_yukleemtbrm(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select ebirim from tbl_emtbrm order by ebirim", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("ebirim").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Lists every emt_grp of tbl_emtgrp with no filter.
    ''' </summary>
    Public Sub cmb_yukleemtgrp(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select emt_grp from tbl_emtgrp order by emt_grp", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("emt_grp").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Lists the ch_snf values that belong to the group grp_. Calling it again for another group
    ''' appends that group's values after the old ones, so a caller that switches groups has to
    ''' clear the combo first.
    ''' </summary>
    Public Sub cmb_yuklechksnf(cmb_ As Windows.Forms.ComboBox, grp_ As String)
        Try
            cmdR1 = New SqlCommand("Select ch_snf from tbl_chsnf where ch_grp = @ch_grp  order by ch_snf", conR)
            ' Passing grp_ as a parameter keeps its quotes and other characters as part of the
            ' value, not part of the SQL text.
            cmdR1.Parameters.AddWithValue("@ch_grp", If(grp_, ""))
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("ch_snf").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Identical query to cmb_yuklechgrp.
    ''' </summary>
    Public Sub cmb_yuklechkgrp(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select ch_grp from tbl_chgrp order by ch_grp", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("ch_grp").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Lists every pch_grp of tbl_pchgrp with no filter.
    ''' </summary>
    Public Sub cmb_yuklePCHgrp(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select pch_grp from tbl_pchgrp order by pch_grp", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("pch_grp").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Lists ksa_kod values only for rows whose doviz is exactly 'TL'.
    ''' </summary>
    Public Sub cmb_yukleKasa(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select ksa_kod from tbl_ksatan where doviz ='TL' order by ksa_kod", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("ksa_kod").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Lists prs_ad rows of tbl_prsmst that have durum 'Aktif' and mrkvrd = 1.
    ''' </summary>
    Public Sub cmb_yukleprsmstMRKVRD(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select prs_ad from tbl_prsmst where durum ='Aktif' and mrkvrd = 1 order by prs_ad", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("prs_ad").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Lists prs_ad rows of tbl_prsmst that have durum 'Aktif' and pvrsye = 1.
    ''' </summary>
    Public Sub cmb_yukleprsmstPVRS(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select prs_ad from tbl_prsmst where durum ='Aktif' and pvrsye = 1 order by prs_ad", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("prs_ad").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Lists every tbl_prsmst row with durum 'Aktif', without the mrkvrd or pvrsye conditions of
    ''' the two Subs above, so it is a superset of both.
    ''' </summary>
    Public Sub cmb_yukleprsmst(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select prs_ad from tbl_prsmst where durum ='Aktif' order by prs_ad", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("prs_ad").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Lists every prs_grp of tbl_prsgrp with no filter.
    ''' </summary>
    Public Sub cmb_yukleprsgrp(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select prs_grp from tbl_prsgrp order by prs_grp", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("prs_grp").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Keeps accounts whose hesaptur starts with 'Pos'. LEFT takes the first three characters, so
    ''' 'PosX' passes and 'Po' fails. Whether case matters depends on the column's collation.
    ''' </summary>
    Public Sub cmb_yuklebnkPOShesap(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select hsp_ad from tbl_bnkhsp where left(hesaptur,3)='Pos' order by hsp_ad", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("hsp_ad").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Lists the kriter rows whose poskod equals hspkod_. A Nothing argument is sent as an empty
    ''' string.
    ''' </summary>
    Public Sub cmb_yuklebnkPOSKriter(cmb_ As Windows.Forms.ComboBox, hspkod_ As String)
        Try
            cmdR1 = New SqlCommand("Select kriter from tbl_bnkposdkrt where poskod = @poskod order by kriter", conR)
            cmdR1.Parameters.AddWithValue("@poskod", If(hspkod_, ""))
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("kriter").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Lists the hsp_kod values of the bank group grup_, sorted by code rather than by name.
    ''' </summary>
    Public Sub cmb_yuklebnkhesapKOD(cmb_ As Windows.Forms.ComboBox, grup_ As String)
        Try
            ' The bank group is sent as @bnk_grp rather than joined into the SQL text.
            cmdR1 = New SqlCommand("Select hsp_kod from tbl_bnkhsp where bnk_grp = @bnk_grp  order by hsp_kod", conR)
            cmdR1.Parameters.AddWithValue("@bnk_grp", If(grup_, ""))
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("hsp_kod").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Lists every hsp_ad of tbl_bnkhsp. Unlike cmb_yuklebnkPOShesap, it applies no hesaptur
    ''' filter.
    ''' </summary>
    Public Sub cmb_yuklebnkhesap(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select hsp_ad from tbl_bnkhsp order by hsp_ad", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("hsp_ad").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Lists every bnk_grp of tbl_bnkgrp with no filter.
    ''' </summary>
    Public Sub cmb_yuklebnkgrp(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select bnk_grp from tbl_bnkgrp order by bnk_grp", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("bnk_grp").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Same query as cmb_yuklechplaka, written for a ToolStripComboBox. That type exposes the Items
    ''' and Text members used here, so the body is unchanged.
    ''' </summary>
    Public Sub cmb_yuklechplakaTS(cmb_ As Windows.Forms.ToolStripComboBox, CHkodd As String)
        Try
            cmdR1 = New SqlCommand("Select ch_plaka from tbl_chplaka where ch_kod = @ch_kod order by ch_plaka", conR)
            ' The plate list is limited to rows whose ch_kod equals CHkodd. A Nothing code is sent
            ' as an empty string.
            cmdR1.Parameters.AddWithValue("@ch_kod", If(CHkodd, ""))
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("ch_plaka").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Lists the ch_plaka values linked to CHkodd in tbl_chplaka, for a standard ComboBox.
    ''' </summary>
    Public Sub cmb_yuklechplaka(cmb_ As Windows.Forms.ComboBox, CHkodd As String)
        Try
            cmdR1 = New SqlCommand("Select ch_plaka from tbl_chplaka where ch_kod = @ch_kod order by ch_plaka", conR)
            cmdR1.Parameters.AddWithValue("@ch_kod", If(CHkodd, ""))
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("ch_plaka").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Lists ch_ad from tbl_chmst only where mrkvrs = 1.
    ''' </summary>
    Public Sub cmb_yuklechkmstMVRSYE(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select ch_ad from tbl_chmst where mrkvrs =1 order by ch_ad", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("ch_ad").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Lists every ch_ad of tbl_chmst with no filter, the same query as cmb_yuklechkmst.
    ''' </summary>
    Public Sub cmb_yuklechkmstSatici(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select ch_ad from tbl_chmst order by ch_ad", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("ch_ad").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Lists every ch_ad of tbl_chmst with no filter.
    ''' </summary>
    Public Sub cmb_yuklechkmst(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select ch_ad from tbl_chmst order by ch_ad", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("ch_ad").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Lists stk_ad of tbl_prmdet rows whose prm_no equals prm_no_. The value is bound as a string
    ''' parameter, so SQL Server converts it if the column is numeric.
    ''' </summary>
    Public Sub cmb_VPROyukleakrstok(cmb_ As Windows.Forms.ComboBox, prm_no_ As String)
        Try
            cmdR1 = New SqlCommand("Select stk_ad from tbl_prmdet where prm_no= @prm_no  order by stk_ad", conR)
            cmdR1.Parameters.AddWithValue("@prm_no", If(prm_no_, ""))
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("stk_ad").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Drops the row whose sayackod is exactly '00'. The comparison is on text, so codes such as
    ''' '0' or '000' still appear.
    ''' </summary>
    Public Sub cmb_yuklesayac(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select sayacadi from tbl_vrdsyctan where sayackod <>'00' order by sayacadi", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("sayacadi").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Filters tbl_akrstk to yshazn = 1 and prjkod other than 'XR' without any sbid condition, so
    ''' rows from every sbid appear, unlike cmb_akrstokyukle_SYCAZL_icin.
    ''' </summary>
    Public Sub cmb_yukleakrstok_HZNE(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select stk_ad from tbl_akrstk where prjkod <> 'XR' and yshazn = 1 order by stk_ad", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("stk_ad").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Lists every stk_ad in tbl_akrstk, with no 'XR' exclusion and no sbid filter.
    ''' </summary>
    Public Sub cmb_yukleakrstok(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select stk_ad from tbl_akrstk order by stk_ad", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("stk_ad").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Runs the stk_kod query on konnekt_ instead of conR, so the caller must pass an open
    ''' connection. The shared cmdR1 and dreadR1 are still reused.
    ''' </summary>
    Public Sub cmb_yukleakrstokKODDVR(cmb_ As Windows.Forms.ComboBox, konnekt_ As SqlConnection)
        Try
            ' If konnekt_ is Nothing or closed, ExecuteReader throws and the Catch leaves the
            ' combo unchanged.
            cmdR1 = New SqlCommand("Select stk_kod from tbl_akrstk where prjkod <> 'XR' order by stk_kod", konnekt_)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("stk_kod").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Same stk_kod list as cmb_yukleakrstokKODDVR, run on conR.
    ''' </summary>
    Public Sub cmb_yukleakrstokKOD(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select stk_kod from tbl_akrstk where prjkod <> 'XR' order by stk_kod", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("stk_kod").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Lists stk_ad of tbl_emtstk rows with yshazne = 1; this table's column is spelled differently
    ''' from yshazn in tbl_akrstk.
    ''' </summary>
    Public Sub cmb_yukleemtsto_HZNE(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select stk_ad from tbl_emtstk where yshazne = 1 order by stk_ad", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("stk_ad").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Lists every stk_ad of tbl_emtstk with no filter.
    ''' </summary>
    Public Sub cmb_yukleemtstok(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select stk_ad from tbl_emtstk order by stk_ad", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("stk_ad").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Lists every akr_grp of tbl_akrgrp with no filter.
    ''' </summary>
    Public Sub cmb_yukleakrgrp(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select akr_grp from tbl_akrgrp order by akr_grp", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("akr_grp").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Lists every kul_grp of tbl_kulgrp. Like the other Subs, it appends to the existing items and
    ''' sets the text to the first item of the combo's whole list.
    ''' </summary>
    Public Sub cmb_kulgrpdoldur(cmb_ As Windows.Forms.ComboBox)
        Try
            cmdR1 = New SqlCommand("Select kul_grp from tbl_kulgrp order by kul_grp", conR)
            dreadR1 = cmdR1.ExecuteReader
            Do While dreadR1.Read
                cmb_.Items.Add(dreadR1("kul_grp").ToString)
            Loop
            dreadR1.Close()
            cmdR1.Dispose()
            cmb_.Text = cmb_.Items(0)
        Catch ex As Exception
            Try
                dreadR1.Close()
                cmdR1.Dispose()
            Catch es As Exception

            End Try
        End Try

    End Sub

End Module
