Imports System.Data.SqlClient
''' <summary>
''' What frm_login calls on the main window after a successful login: the user's quick menu, the
''' SMS account, and the group's menu prohibitions with the licence date.
''' </summary>
Partial Public Class MDI1
    Inherits System.Windows.Forms.Form

#Region "Hızlı Menü"
    ''' <summary>
    ''' Fills the quick-launch bar (ToolStrip2) with the user's items from tbl_kulhmen, as
    ''' frm_tankullanici.menukayit saves them: kulid is the user name, hmpadi the item's text, and
    ''' hmpdeger the two-digit image number (an index into img32) followed by the Name of the main
    ''' menu item it runs, e.g. "07cmms_liste". Buttons of a previous login are removed first;
    ''' ToolStripButton1 (change user) stays. firma_ and surum_ are the company and the program
    ''' line the login was made for; the items are kept per user only.
    ''' </summary>
    Public Sub kullanici_menusu_doldur(ByVal kullanici_ As String, ByVal firma_ As String, ByVal surum_ As String)
        For i As Integer = ToolStrip2.Items.Count - 1 To 0 Step -1
            If ToolStrip2.Items(i) IsNot ToolStripButton1 Then ToolStrip2.Items.RemoveAt(i)
        Next
        Try
            cmd5 = New SqlCommand("Select * From tbl_kulhmen where kulid = @kulid", conS)
            cmd5.Parameters.AddWithValue("@kulid", kullanici_)
            dread5 = cmd5.ExecuteReader
            Do While dread5.Read
                menutext1 = Trim(dread5("hmpadi").ToString)
                menuimage1 = Microsoft.VisualBasic.Left(dread5("hmpdeger").ToString, 2)
                menutag1 = Mid(dread5("hmpdeger").ToString, 3)
                If Len(menutag1) > 0 Then hizlimenuekle()
            Loop
            dread5.Close()
            cmd5.Dispose()
        Catch ex As Exception
            xmesaj("Hızlı Menü", Err.Description, False)
            If dread5 IsNot Nothing Then dread5.Close()
            If cmd5 IsNot Nothing Then cmd5.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' One quick-launch button from menutext1/menuimage1/menutag1. The Tag holds the menu item's
    ''' Name; a button whose image number is not in img32 shows its text instead.
    ''' </summary>
    Private Sub hizlimenuekle()
        Dim dugme As New ToolStripButton(menutext1)
        dugme.Name = "hm_" & menutag1
        dugme.Tag = menutag1
        dugme.ToolTipText = menutext1
        dugme.ImageTransparentColor = Color.Magenta
        If IsNumeric(menuimage1) AndAlso CInt(menuimage1) < img32.Images.Count Then
            dugme.Image = img32.Images(CInt(menuimage1))
            dugme.DisplayStyle = ToolStripItemDisplayStyle.Image
        Else
            dugme.DisplayStyle = ToolStripItemDisplayStyle.Text
        End If
        AddHandler dugme.Click, AddressOf hizlimenu_Click
        ToolStrip2.Items.Add(dugme)
    End Sub

    ''' <summary>
    ''' Runs the main menu item named in the button's Tag. A prohibited item, or one under a
    ''' prohibited menu (yasaklariuygula), is not run from the quick bar either.
    ''' </summary>
    Private Sub hizlimenu_Click(ByVal sender As Object, ByVal e As EventArgs)
        kommut = CType(sender, ToolStripItem).Tag.ToString
        Dim bulunan As ToolStripItem = menubul(MenuStrip.Items, kommut)
        If bulunan Is Nothing Then
            xmesaj("Hızlı Menü", kommut & " Menüde Bulunamadı.", False)
            Exit Sub
        End If
        Dim ust As ToolStripItem = bulunan
        Do While ust IsNot Nothing
            If ust.Enabled = False Then
                xmesaj("Hızlı Menü", "Bu İşlem İçin Yetkiniz Yok !", True)
                Exit Sub
            End If
            ust = ust.OwnerItem
        Loop
        bulunan.PerformClick()
    End Sub

    ''' <summary>
    ''' The menu item of the given Name, searched through every drop-down level (Mono's
    ''' Items.Find does not look into the drop-downs).
    ''' </summary>
    Private Function menubul(ByVal ogeler_ As ToolStripItemCollection, ByVal ad_ As String) As ToolStripItem
        For Each oge As ToolStripItem In ogeler_
            If String.Equals(oge.Name, ad_, StringComparison.OrdinalIgnoreCase) Then Return oge
            If TypeOf oge Is ToolStripDropDownItem Then
                Dim alt As ToolStripItem = menubul(CType(oge, ToolStripDropDownItem).DropDownItems, ad_)
                If alt IsNot Nothing Then Return alt
            End If
        Next
        Return Nothing
    End Function
#End Region

#Region "SMS"
    ''' <summary>
    ''' Reads the branch's SMS account (tbl_smsset, one row per branch in operator, as
    ''' frm_tansms saves it) into the labels that smsgonder and frm_smsyeni send with: user,
    ''' password, server/header and the authorised GSM. With no row the labels keep "-".
    ''' </summary>
    Public Sub smsbilgial()
        Try
            cmd5 = New SqlCommand("Select * From tbl_smsset where operator = @operator", conS)
            cmd5.Parameters.AddWithValue("@operator", lb_sube.Text)
            dread5 = cmd5.ExecuteReader
            If dread5.Read Then
                lblsms_user.Text = dread5("kulad").ToString
                lblsms_pass.Text = dread5("kulsifre").ToString
                lblsms_server.Text = dread5("sunucu").ToString
                lblsms_yetkiligsm.Text = dread5("yetkigsm").ToString
            End If
            dread5.Close()
            cmd5.Dispose()
        Catch ex As Exception
            xmesaj("SMS Tanım", Err.Description, False)
            If dread5 IsNot Nothing Then dread5.Close()
            If cmd5 IsNot Nothing Then cmd5.Dispose()
        End Try
    End Sub
#End Region

#Region "Yasaklar ve Lisans"
    ''' <summary>
    ''' Applies the user group's prohibitions and then the licence date. The group (Labelgrup, set
    ''' by the login) has its prohibited sections in tbl_kulgry, kul_yskm written by
    ''' frm_tankulgrup.yasaklarkaydet_grp as level, "0", then the 7-letter section code
    ''' ("20AKRSTKG"); each section's menu items are disabled. A licence date (lisanstarih_) that
    ''' has passed, or cannot be read, disables the working menus and the quick bar. diskno_ is
    ''' the machine's disk number the licence was checked against.
    ''' </summary>
    Public Sub yasaklariuygula(ByVal lisanstarih_ As String, ByVal diskno_ As String)
        Labeldidi.Text = diskno_
        Try
            cmd5 = New SqlCommand("Select * From tbl_kulgry where kul_grp = @kul_grp order by kul_yskm", conS)
            cmd5.Parameters.AddWithValue("@kul_grp", Labelgrup.Text)
            dread5 = cmd5.ExecuteReader
            Do While dread5.Read
                aayasakkod = dread5("kul_yskm").ToString
                If Len(aayasakkod) >= 9 Then yasakmenu(aayasakkod.Substring(2, 7))
            Loop
            dread5.Close()
            cmd5.Dispose()
        Catch ex As Exception
            xmesaj("Yasaklar", Err.Description, False)
            If dread5 IsNot Nothing Then dread5.Close()
            If cmd5 IsNot Nothing Then cmd5.Dispose()
        End Try

        lisansuygula(lisanstarih_)
    End Sub

    ''' <summary>
    ''' Disables the menu items of one prohibited section; the codes are frm_tankulgrup's
    ''' yasakListele list. A disabled menu also closes its sub-items and their quick buttons.
    ''' </summary>
    Private Sub yasakmenu(ByVal kod_ As String)
        Dim ogeler() As ToolStripItem
        Select Case kod_
            Case "AKRSTKG" : ogeler = {cmstok_ak}
            Case "AKRHFIS", "EMTHFIS" : ogeler = {cmmstokharfis}
            Case "AKRUYGU" : ogeler = {cmmsttransfer}
            Case "EMTSTKG" : ogeler = {cmstok_em}
            Case "EMTUYGU" : ogeler = {UygulamalarToolStripMenuItem4}
            Case "TANSTKS" : ogeler = {cmstok_tan}
            Case "CHMSTST" : ogeler = {cmms_gen}
            Case "CHMSTUY" : ogeler = {cmms_uygul}
            Case "CHGGLRM" : ogeler = {cmgg_gen}
            Case "CHPRSLM" : ogeler = {cmprs_gen}
            Case "CHPRSUY" : ogeler = {cmmperuygus}
            Case "CHPRKCH" : ogeler = {cmprk_gen}
            Case "CPRKUYG" : ogeler = {UygulamalarToolStripMenuItem3}
            Case "CHISLML" : ogeler = {cmms_islemler}
            Case "CHTANGN" : ogeler = {cmch_tan}
            Case "FTALSFG" : ogeler = {cmfal_gen}
            Case "FTSATFG" : ogeler = {cmfsat_gen}
            Case "FTIRSGN" : ogeler = {cmirs_gen}
            Case "FTRGNUY" : ogeler = {cmfauy_gen}
            Case "BNKHSPG" : ogeler = {cmmb_h}
            Case "BNKISHV", "BNKVRMN" : ogeler = {cmmb_h_haval}
            Case "BNKKKTT" : ogeler = {cmmb_h_kkt}
            Case "BNKTNMG" : ogeler = {cmmbnk_tan}
            Case "KSAMRKK" : ogeler = {cmk_kasam}
            Case "KSATNMS" : ogeler = {cmks_tan}
            Case "CKSNTLS" : ogeler = {cmcs_cslis}
            Case "CKSNTYN" : ogeler = {cm_csyeni}
            Case "PMPVRDG" : ogeler = {cmmv_pm}
            Case "PMPVRLS" : ogeler = {cmv_pv_plis}
            Case "VRDMRKG" : ogeler = {cmmv_mv}
            Case "VRDMRKL" : ogeler = {cmv_mv_lis}
            Case "VRDUYGL" : ogeler = {cmm_v_uygl}
            Case "VRDTNGL" : ogeler = {cmvrd_tan}
            Case "VPROPRG" : ogeler = {cmksis_vpos}
            Case "VPROHVZ" : ogeler = {cmksis_vprohavu}
            Case "VOSVRSG" : ogeler = {cmksis_vos}
            Case "VOSKRLS" : ogeler = {cmvos_krtliste}
            Case "VOSIHVZ" : ogeler = {cmvos_havuz}
            Case "KRTSSTN" : ogeler = {cmksis_tan}
            Case "YNTMANL" : ogeler = {cmyonanalrap}
            Case "YNTMKUL" : ogeler = {cmyonkul}
            Case "DGRUYGU" : ogeler = {UygulamalarToolStripMenuItem}
            Case "DGRTNML" : ogeler = {cmgentanim}
            Case Else : Exit Sub
        End Select
        For Each oge As ToolStripItem In ogeler
            oge.Enabled = False
        Next
    End Sub

    ''' <summary>
    ''' The licence runs to the end of its date. Past it (or with a date that cannot be read) every
    ''' main menu but "Diğer" is disabled, and in "Diğer" its applications and definitions, along
    ''' with the quick-launch buttons; the red bar at the foot of the window says why.
    ''' </summary>
    Private Sub lisansuygula(ByVal lisanstarih_ As String)
        a1tarih1 = lisanstarih_
        Try
            listarih = CDate(lisanstarih_)
        Catch ex As Exception
            listarih = Date.MinValue
        End Try
        akbitistarih = listarih
        If Date.Today <= akbitistarih Then
            akttammam = True
            Exit Sub
        End If

        akttammam = False
        For Each oge As ToolStripItem In MenuStrip.Items
            If oge IsNot tm_diger Then oge.Enabled = False
        Next
        UygulamalarToolStripMenuItem.Enabled = False
        cmgentanim.Enabled = False
        For Each oge As ToolStripItem In ToolStrip2.Items
            If oge IsNot ToolStripButton1 Then oge.Enabled = False
        Next
        lblaktive.Text = "Lisans Süresi Dolmuştur (" & a1tarih1 & ") ! Lütfen Yetkili Satıcınızla Görüşünüz."
        lblaktive.Visible = True
        MsgBox("Lisans Süresi Dolmuştur !" & vbNewLine & "Lisans Tarihi : " & a1tarih1, MsgBoxStyle.Exclamation, "Lisans")
    End Sub
#End Region

End Class
