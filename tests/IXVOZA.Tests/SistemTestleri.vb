Imports System.Data.SqlClient
Imports System.Reflection

''' <summary>
''' Start-up (login, general settings, companies and branches in PETGEN), the main window's agenda,
''' branch and user switches, and the Diğer menu's definitions.
''' </summary>
Public Class SistemTestleri
    ''' <summary>
    ''' xUnit builds a new class instance for every test, so this runs before each one. Hazirla
    ''' resets the answer to Yes and clears the seen messages and queued inputs every time, but it
    ''' reloads the database only when the class database changes. Kurulum then rewrites the install
    ''' files, so each test finds them in place even if an earlier test changed them.
    ''' </summary>
    Public Sub New()
        Hazirla("sistem")
        Kurulum()
    End Sub

#Region "Yardımcılar"
    ''' <summary>
    ''' What `start` installs for the program, made here for the test host at the paths the program
    ''' reads (Mono reads the program's "C:\x\y" as C:/x/y under the working directory), from src/Sql:
    ''' the table script (company.sql without its views and GO lines), the user script, the view
    ''' slots (company.sql's views one to a slot, views.sql in the others); the settings and log folders.
    ''' </summary>
    Private Shared Sub Kurulum()
        ' The Sql folder copied next to the test binaries is the source of all the scripts written
        ' below.
        Dim sql = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Sql")
        ' ISO-8859-9 is the Latin-5 (Turkish) code page. Every script file below is written in it,
        ' so Turkish letters in the SQL reach the program as the same bytes it expects.
        Dim iso = Text.Encoding.GetEncoding("iso-8859-9")
        ' On a Unix host this path has no drive root, so it is relative and resolves under the
        ' working directory. The other paths are rooted at the application's startup folder, so
        ' both places the program may read are filled.
        Dim fls = "C:/Ati/IXVOZA/ATI/SET/FLS"
        Dim yer = Application.StartupPath
        IO.Directory.CreateDirectory(fls)
        IO.Directory.CreateDirectory(yer & "/ATI/SET/FLS")
        IO.Directory.CreateDirectory(yer & "/ATI/LOG")
        IO.Directory.CreateDirectory(yer & "/Zeta/SET")
        Dim tablolar As New Text.StringBuilder
        Dim gorunumler As New List(Of Text.StringBuilder)
        Dim gorunum As Text.StringBuilder = Nothing
        ' Splits company.sql into the table script and one text per view. A GO line closes the
        ' current view. A CREATE VIEW line opens a new one and is itself kept in it, because the
        ' builder is swapped before the append. Every other line goes to whichever target is open.
        ' For example, "CREATE TABLE a", "GO", "CREATE VIEW v", "SELECT 1", "GO" gives the table
        ' text "CREATE TABLE a" and one view slot holding "CREATE VIEW v" and "SELECT 1". No GO
        ' line reaches either output.
        For Each satir In IO.File.ReadAllLines(IO.Path.Combine(sql, "company.sql"))
            If satir.TrimEnd() = "GO" Then gorunum = Nothing : Continue For
            If satir.StartsWith("CREATE VIEW ") Then gorunum = New Text.StringBuilder : gorunumler.Add(gorunum)
            If gorunum Is Nothing Then tablolar.AppendLine(satir) Else gorunum.AppendLine(satir)
        Next
        IO.File.WriteAllText(fls & "/TB17.txt", tablolar.ToString, iso)
        IO.File.WriteAllText(fls & "/US17.txt", IO.File.ReadAllText(IO.Path.Combine(sql, "users.sql")), iso)
        ' Writes thirteen slots, 0 to 12. A slot with a view of its own gets that view's text.
        ' Every slot past the last view gets the whole of views.sql instead. With 4 views, slots
        ' 0–3 hold them and slots 4–12 each hold views.sql.
        For i = 0 To 12
            IO.File.WriteAllText(yer & "/ATI/SET/FLS/VI17_" & i & ".txt", If(i < gorunumler.Count, gorunumler(i).ToString, IO.File.ReadAllText(IO.Path.Combine(sql, "views.sql"))), iso)
        Next
    End Sub

    ''' <summary>Selects the row whose column kolon reads metin and clicks it.</summary>
    Private Shared Sub Sec(lv As ListView, metin As String, Optional kolon As Integer = 0)
        ' Every row is set, not only the match, so an earlier selection is cleared. All rows whose
        ' column matches are selected, and none if nothing matches. Column 0 is the item's own
        ' text.
        For Each s As ListViewItem In lv.Items
            s.Selected = (s.SubItems(kolon).Text = metin)
        Next
        ' Selecting rows raises no Click by itself. The form's click handler is what reads the
        ' selection into its fields, so a Click is raised after the selection is made.
        Tikla(lv)
    End Sub

    ''' <summary>
    ''' Returns one column's texts in list order. Tests compare them with arrays, so both the order
    ''' and the count matter.
    ''' </summary>
    Private Shared Function Satirlar(lv As ListView, Optional kolon As Integer = 0) As List(Of String)
        Return lv.Items.Cast(Of ListViewItem).Select(Function(s) s.SubItems(kolon).Text).ToList()
    End Function

    ''' <summary>The login window as the program shows it (its Load opens PETGEN); the master
    ''' connection is closed first, as when the user is switched.</summary>
    Private Shared Function Giris() As frm_login
        ' Closing a visible login first makes Show run its Load again. Load is what reopens PETGEN
        ' and refills the company list, so lists stay current after companies are added or
        ' removed.
        If F.frm_login.Visible Then F.frm_login.Close()
        conAC.Close()
        F.frm_login.Show()
        ' The wait lets Load and any messages it queues finish before the caller reads the form.
        Bekle()
        Return F.frm_login
    End Function

    ''' <summary>frm_tanfirma, opened from the login's general settings.</summary>
    Private Shared Function Firmalar() As frm_tanfirma
        ' Each step uses the project's default form instance. The general settings form opened by
        ' tl_ayarlar is therefore the same F.frm_genelayar whose button is clicked next.
        Giris().tl_ayarlar.PerformClick()
        F.frm_genelayar.btnfirmaekle.PerformClick()
        Bekle()
        Return F.frm_tanfirma
    End Function

    ''' <summary>Adds a company in frm_tanfirma whose database is vt_ on the test server.</summary>
    Private Shared Sub FirmaEkle(fr As frm_tanfirma, ad As String, vt_ As String)
        ' btnyeni comes before the fields are filled, and btnkaydet after. The backup folder is
        ' one the host can write. The rejection test shows that a bare "C:" is refused before
        ' anything is saved.
        fr.btnyeni.PerformClick()
        fr.txtad.Text = ad : fr.txtserver.Text = Sunucu : fr.txtvt.Text = vt_
        fr.txtkullanici.Text = "sa" : fr.txtsifre.Text = "sa" : fr.txtyedklasor.Text = "/tmp/sistem"
        fr.btnkaydet.PerformClick()
    End Sub

    ''' <summary>Deletes the company: the admin password of frm_tanfirma ("ati" and the hour) is
    ''' typed into Dialog1 as it is shown.</summary>
    Private Shared Sub FirmaSil(fr As frm_tanfirma, ad As String)
        Sec(fr.lv1, ad)
        Dim d = F.Dialog1
        ' The handler is attached before cmmsil, so it runs when the prompt appears and types the
        ' hour-based password. Now.Hour has no leading zero: at 9:40 the text is "ati9", and at
        ' 14:05 it is "ati14". Without this handler, the watcher thread would answer with the
        ' fixture's 1234, which the delete rejects.
        AddHandler d.Shown, Sub()
                                d.txtsifre.Text = "ati" & Now.Hour.ToString
                                d.OK_Button.PerformClick()
                            End Sub
        fr.cmmsil.PerformClick()
    End Sub

    ''' <summary>
    ''' An empty string stands in for "no message yet". Assert.Contains then fails with a readable
    ''' difference instead of throwing on an empty list.
    ''' </summary>
    Private Shared Function SonMesaj() As String
        Return If(Mesajlar.Count = 0, "", Mesajlar.Last())
    End Function

    ''' <summary>The first value of a query on another database of the test server.</summary>
    Private Shared Function VtDeger(vt_ As String, sql As String, ParamArray p() As Object) As Object
        ' Works like Deger but takes the database name. Values are bound in order as @p0, @p1 and
        ' so on, so the SQL must use those names.
        Using c As New SqlConnection("Data Source=" & Sunucu & ";Database=" & vt_ & ";user=sa;password=sa;")
            c.Open()
            Dim k As New SqlCommand(sql, c)
            For i = 0 To p.Length - 1
                k.Parameters.AddWithValue("@p" & i, p(i))
            Next
            Return k.ExecuteScalar()
        End Using
    End Function

    Private Shared Sub VtSil(vt_ As String)
        ' The drop runs from master because a database cannot be dropped while connected to it. IF
        ' EXISTS makes it a no-op when the database is absent.
        VtDeger("master", "DROP DATABASE IF EXISTS " & vt_)
    End Sub

    ''' <summary>Adds the company (database vt_ on the test server) unless it is listed; returns its fids.</summary>
    Private Shared Function FirmaHazir(ad As String, vt_ As String) As String
        ' The company is added only when no row of that name is listed, so repeated runs reuse one
        ' PETGEN row. The row is then selected so that txtsira shows its sequence number (fids),
        ' which is read before the window closes.
        Dim fr = Firmalar()
        If Not Satirlar(fr.lv1).Contains(ad) Then FirmaEkle(fr, ad, vt_)
        Sec(fr.lv1, ad)
        Dim fids = fr.txtsira.Text
        fr.Close()
        Return fids
    End Function

    ''' <summary>
    ''' Opens a fresh company window each time, since callers have usually closed theirs. FirmaSil
    ''' supplies the admin password.
    ''' </summary>
    Private Shared Sub FirmaKaldir(ad As String)
        Dim fr = Firmalar()
        FirmaSil(fr, ad)
        fr.Close()
    End Sub

    ''' <summary>The list views of a form and its children.</summary>
    Private Shared Function Listeler(c As Control) As List(Of ListView)
        ' Depth-first in Controls order: a list view comes before any list views nested in later
        ' containers. Callers depend on this order when they index the result, as with (0) and
        ' (1).
        Dim l As New List(Of ListView)
        For Each a As Control In c.Controls
            If TypeOf a Is ListView Then l.Add(CType(a, ListView))
            l.AddRange(Listeler(a))
        Next
        Return l
    End Function

    ''' <summary>A merchandise stock card, made by the routine frm_emtyeni saves with.</summary>
    Private Shared Sub EmtiaKarti(kod As String, ad As String, barkod As String)
        ' The card is saved only when its code is absent. Tests that share the class database, and
        ' reruns, then never make a second card with the same code.
        If CLng(Deger("SELECT COUNT(*) FROM tbl_emtstk WHERE stk_kod=@p0", kod)) > 0 Then Exit Sub
        save_emtistok("SISGRP", kod, ad, "", "20", "0", "1", "", "", 0, 0, 0, 0, 0, 0, 0, 0, "Adet", barkod, "25", "0", "0", "1", "")
    End Sub
#End Region

#Region "Açılış: giriş, genel ayarlar, firmalar ve şubeler (PETGEN)"
    <Fact>
    Public Sub FirmaEklenirDegisirSilinirVeGiristeListelenir()
        ' A company left by an earlier failed run is deleted first, so the add below starts from a
        ' list without it.
        Dim fr = Firmalar()
        If Satirlar(fr.lv1).Contains("SIS Petrol A") Then FirmaSil(fr, "SIS Petrol A")
        FirmaEkle(fr, "SIS Petrol A", "sis_a")
        Assert.Contains("Kayıt Başarılı", SonMesaj())
        Assert.Contains("SIS Petrol A", Satirlar(fr.lv1))
        ' change: the city is stored, the sequence (fids) stays
        Sec(fr.lv1, "SIS Petrol A")
        ' The sequence is read before the edit. The equality check after the save shows that the
        ' row was updated in place, not deleted and added again.
        Dim fids = fr.txtsira.Text
        fr.cmmduzelt.PerformClick()
        fr.txtsehir.Text = "ANKARA"
        fr.btnkaydet.PerformClick()
        Sec(fr.lv1, "SIS Petrol A")
        Assert.Equal("ANKARA", fr.txtsehir.Text)
        Assert.Equal(fids, fr.txtsira.Text)
        Assert.Single(Satirlar(fr.lv1).Where(Function(s) s = "SIS Petrol A"))
        ' the login lists the active companies of PETGEN
        fr.Close()
        ' Giris reloads the login, whose company combo is refilled from PETGEN.
        Dim g = Giris()
        Assert.Contains("SIS Petrol A", g.cmbfirma.Items.Cast(Of String))
        ' delete
        fr = Firmalar()
        ' The same window is reopened through the login chain, so the delete works on a freshly
        ' loaded list.
        FirmaSil(fr, "SIS Petrol A")
        Assert.Contains("Silme Başarılı", SonMesaj())
        Assert.DoesNotContain("SIS Petrol A", Satirlar(fr.lv1))
        fr.Close()
        Assert.DoesNotContain("SIS Petrol A", Giris().cmbfirma.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub FirmaKaydiEksikBilgiyleVeYanlisYoneticiSifresiyleReddedilir()
        Dim fr = Firmalar()
        ' The checks are driven one at a time: a bare drive as the backup folder, then an empty
        ' server, then a two-letter name. Each save fixes the earlier field so the next check is
        ' the one that fires.
        fr.btnyeni.PerformClick()
        fr.txtad.Text = "SIS B" : fr.txtserver.Text = Sunucu : fr.txtvt.Text = "sis_b"
        fr.txtkullanici.Text = "sa" : fr.txtsifre.Text = "sa" : fr.txtyedklasor.Text = "C:"
        fr.btnkaydet.PerformClick()
        Assert.Contains("Geçersiz Yedek Klasörü", SonMesaj())
        fr.txtyedklasor.Text = "/tmp/sistem" : fr.txtserver.Text = ""
        fr.btnkaydet.PerformClick()
        Assert.Contains("Geçersiz Server Bağlantı Bilgileri", SonMesaj())
        fr.txtserver.Text = Sunucu : fr.txtad.Text = "SB"
        fr.btnkaydet.PerformClick()
        Assert.Contains("Geçersiz Firma Adı", SonMesaj())
        ' The refused saves must leave no row behind.
        Assert.DoesNotContain("SB", Satirlar(fr.lv1))
        ' a company is deleted only with the admin password (Dialog1 gets the fixture's 1234)
        fr.txtad.Text = "SIS Petrol B"
        fr.btnkaydet.PerformClick()
        Sec(fr.lv1, "SIS Petrol B")
        ' cmmsil is clicked without FirmaSil's handler. The watcher thread therefore answers
        ' Dialog1 with the fixture's 1234, which is not the admin password, and the row has to
        ' stay.
        fr.cmmsil.PerformClick()
        Assert.Contains("Geçersiz Yönetici Şifresi", SonMesaj())
        Assert.Contains("SIS Petrol B", Satirlar(fr.lv1))
        FirmaSil(fr, "SIS Petrol B")
        fr.Close()
    End Sub

    <Fact>
    Public Sub SubeEklenirDurumuDegisirSilinirVeSubeDegistirilir()
        Dim fr = Firmalar()
        If Not Satirlar(fr.lv1).Contains("SIS Petrol C") Then FirmaEkle(fr, "SIS Petrol C", "sis_c")
        Sec(fr.lv1, "SIS Petrol C")
        Dim fids = fr.txtsira.Text
        ' The branch window opens for the company selected in fr.
        fr.cmmsubeler.PerformClick()
        Dim sb = F.frm_tanfirsube
        ' branches left by an earlier company of the same number go first
        Do While sb.lv1.Items.Count > 0
            Sec(sb.lv1, sb.lv1.Items(0).Text)
            sb.cmmsubesil.PerformClick()
        Loop
        For Each ad In {"Merkez", "Otoyol"}
            sb.btnyeni.PerformClick()
            sb.txtad.Text = ad
            sb.btnkaydet.PerformClick()
        Next
        ' Column 1 holds the branch number and column 2 the status. New branches get 1 and 2 in
        ' order, and both start with status 0.
        Assert.Equal({"Merkez", "Otoyol"}, Satirlar(sb.lv1))
        Assert.Equal({"1", "2"}, Satirlar(sb.lv1, 1))
        Assert.Equal({"0", "0"}, Satirlar(sb.lv1, 2))
        sb.btnyeni.PerformClick()
        sb.txtad.Text = "X"
        sb.btnkaydet.PerformClick()
        Assert.Contains("Geçersiz Şube Adı", SonMesaj())
        Sec(sb.lv1, "Otoyol")
        ' The status change flips only the selected row: Otoyol goes from 0 to 1.
        sb.cmmsubdurumdeg.PerformClick()
        Assert.Equal({"0", "1"}, Satirlar(sb.lv1, 2))
        ' the main window's branch labels open frm_subedeg with the company's branches
        F.MDI1.Labelfirmakul.Text = fids
        F.MDI1.lb_sube.PerformClick()
        Dim sd = F.frm_subedeg
        Assert.Equal({"Merkez", "Otoyol"}, Satirlar(sd.lv1))
        Sec(sd.lv1, "Otoyol")
        ' Choosing a branch writes its number and name into the main window. The next line puts
        ' back branch 1, which the other tests' queries depend on.
        sd.Button1.PerformClick()
        Assert.Equal("2", F.MDI1.lb_sube.Text)
        Assert.Equal("Otoyol", F.MDI1.lb_subead.Text)
        F.MDI1.lb_sube.Text = "1" : F.MDI1.lb_subead.Text = ""
        ' a second branch of the same name is changed and deleted on its own
        sb.btnyeni.PerformClick()
        sb.txtad.Text = "Merkez"
        sb.btnkaydet.PerformClick()
        ' A second Merkez gets number 3. It is selected by number in column 1, because selecting
        ' by name would select both Merkez rows at once.
        Sec(sb.lv1, "3", 1)
        sb.cmmsubdurumdeg.PerformClick()
        Assert.Equal({"0", "1", "1"}, Satirlar(sb.lv1, 2))
        Sec(sb.lv1, "3", 1)
        sb.cmmsubesil.PerformClick()
        ' Deleting by number removes only the duplicate, leaving the first two rows as they were.
        Assert.Equal({"Merkez", "Otoyol"}, Satirlar(sb.lv1))
        ' delete a branch
        Sec(sb.lv1, "Merkez")
        sb.cmmsubesil.PerformClick()
        Assert.Equal({"Otoyol"}, Satirlar(sb.lv1))
        ' a new branch takes the number after the last one, not the number of a listed branch
        sb.btnyeni.PerformClick()
        sb.txtad.Text = "Çarşı"
        sb.btnkaydet.PerformClick()
        Assert.Equal({"2", "3"}, Satirlar(sb.lv1, 1))
        sb.Close()
        ' fr is still open behind the branch window, so the company can be deleted from it
        ' directly.
        FirmaSil(fr, "SIS Petrol C")
        fr.Close()
    End Sub

    <Fact>
    Public Sub OtomasyonVeYazarkasaParametreleriFirmayaKaydedilir()
        Dim fr = Firmalar()
        If Not Satirlar(fr.lv1).Contains("SIS Petrol D") Then FirmaEkle(fr, "SIS Petrol D", "sis_d")
        Sec(fr.lv1, "SIS Petrol D")
        Dim fids = fr.txtsira.Text
        fr.Close()
        F.MDI1.cmmotoparamet.PerformClick()
        Dim ot = F.frm_tanotomas
        ot.cmbfirno.Text = fids : ot.cmbototur.Text = "Mepsan" : ot.txtveriyol.Text = "C:\OTO"
        ot.txtttskod.Text = "TTS1"
        ' A multiplier of 0 is refused, and the save passes once it is 1000. The other two stay at
        ' 100.
        ot.txtcarpan_bf.Text = "0" : ot.txtcarpan_tutar.Text = "100" : ot.txtcarpan_miktar.Text = "100"
        ot.btnkaydet.PerformClick()
        Assert.Contains("Çarpanları Kontrol Ediniz", SonMesaj())
        ot.txtcarpan_bf.Text = "1000"
        ot.btnkaydet.PerformClick()
        Assert.Contains("Kayıt Başarılı", SonMesaj())
        ' The form is reopened and Button1 reloads it for the typed company number. The saved
        ' values can only come from the database, not from the form left on screen.
        F.MDI1.cmmotoparamet.PerformClick()
        ot = F.frm_tanotomas
        ot.cmbfirno.Text = fids
        ot.Button1.PerformClick()
        Assert.Equal("Mepsan", ot.cmbototur.Text)
        Assert.Equal("C:\OTO", ot.txtveriyol.Text)
        Assert.Equal("1000", ot.txtcarpan_bf.Text)
        ot.Close()

        F.MDI1.cmmmarkasaparamet.PerformClick()
        Dim mk = F.frm_tanmarkasa
        ' A target that is only a drive root is refused, and a folder under it is accepted.
        mk.cmbfirno.Text = fids : mk.cmbmarka.Text = "INTERPOS" : mk.txtstkhedef.Text = "C:\" : mk.txthrkhedef.Text = "C:\HRK"
        mk.btnkaydet.PerformClick()
        Assert.Contains("Geçersiz Stok Hedef", SonMesaj())
        mk.txtstkhedef.Text = "C:\STK"
        mk.btnkaydet.PerformClick()
        Assert.Contains("Kayıt Başarılı", SonMesaj())
        F.MDI1.cmmmarkasaparamet.PerformClick()
        mk = F.frm_tanmarkasa
        mk.cmbfirno.Text = fids
        mk.Button1.PerformClick()
        Assert.Equal("INTERPOS", mk.cmbmarka.Text)
        Assert.Equal("C:\STK", mk.txtstkhedef.Text)
        mk.Close()
        fr = Firmalar()
        FirmaSil(fr, "SIS Petrol D")
        fr.Close()
    End Sub

    <Fact>
    Public Sub YeniFirmaVeritabaniOlusturulurVeBosAcilir()
        ' Dropping the database first means cmmvtolustur has to create it, not find one left by an
        ' earlier run.
        VtSil("sis_yeni")
        Dim fr = Firmalar()
        If Not Satirlar(fr.lv1).Contains("SIS Yeni") Then FirmaEkle(fr, "SIS Yeni", "sis_yeni")
        Sec(fr.lv1, "SIS Yeni")
        fr.cmmvtolustur.PerformClick()
        Assert.Contains("Veritabanı Oluşturuldu", SonMesaj())
        ' tbl_kullanici and vie_ggkdonemsel1 can both be counted, so the new database has this
        ' table and this view, and they hold no rows.
        Assert.Equal(0L, CLng(VtDeger("sis_yeni", "SELECT COUNT(*) FROM tbl_kullanici")))
        Assert.Equal(0L, CLng(VtDeger("sis_yeni", "SELECT COUNT(*) FROM vie_ggkdonemsel1")))
        FirmaSil(fr, "SIS Yeni")
        fr.Close()
        ' the program works on the new database as the login connects it: the lists open empty,
        ' with no error
        Dim m = F.MDI1
        ' Module connections and the main window's labels are pointed at the new database, as a
        ' login would do. The Finally block points them back at the class database even when an
        ' assertion fails.
        sqlDBstart_S(Sunucu, "sis_yeni", "sa", "sa")
        sqlDBstart_R(Sunucu, "sis_yeni", "sa", "sa")
        m.lblstrCN.Text = "Data Source=" & Sunucu & ";Database=sis_yeni;user=sa;password=sa;" : m.Labeldb.Text = "sis_yeni"
        Dim hatalar As New List(Of String)
        Try
            ' For each menu item, the forms open beforehand are recorded. Forms open after the
            ' click and wait are the new ones. A new form's lv1 holding rows, or any new message
            ' other than the expected customer-group one, is collected. A single assertion at the
            ' end then reports every item that went wrong, not only the first.
            For Each oge In {m.cmstok_akLST, m.cmstok_emLST, m.cmms_liste, m.cmc_ggliste, m.cmc_pliste, m.cmmb_hliste, m.cmk_kasam,
                             m.cmcs_cslis, m.cmf_sf_lsi, m.cmv_pv_plis, m.cmgtan_doviz, m.cmgtan_kullanici, m.cmgtan_kulgrp}
                Dim acik = Application.OpenForms.Cast(Of Form).ToList()
                Dim onceki = Mesajlar.Count
                oge.PerformClick()
                Bekle()
                For Each yeni In Application.OpenForms.Cast(Of Form).Except(acik).ToList()
                    For Each lv In Listeler(yeni).Where(Function(l) l.Name = "lv1")
                        If lv.Items.Count > 0 Then hatalar.Add(oge.Name & ": " & yeni.Name & " " & lv.Items.Count & " satır")
                    Next
                    ' Each new form is closed at once, so the next item's snapshot does not count
                    ' it again.
                    yeni.Close()
                Next
                ' the customer list asks for a first customer group (its tree is empty)
                hatalar.AddRange(Mesajlar.Skip(onceki).Where(Function(x) Not x.Contains("Müşteri Grubu Tanımlayınız")).Select(Function(x) oge.Name & ": " & x))
            Next
            Assert.Empty(hatalar)
        Finally
            sqlDBstart_S(Sunucu, Vt, "sa", "sa")
            sqlDBstart_R(Sunucu, Vt, "sa", "sa")
            m.lblstrCN.Text = Baglanti : m.Labeldb.Text = Vt
        End Try
    End Sub
#End Region

#Region "Diğer > Tanımlar"
    <Fact>
    Public Sub KullaniciGrubuYasaklariVeOtomatikKodlamasiKaydedilir()
        F.MDI1.cmgtan_kulgrp.PerformClick()
        Dim fr = F.frm_tankulgrup
        fr.btnyeni.PerformClick()
        fr.txtad.Text = "SISGRP1"
        fr.btnkaydet.PerformClick()
        ' The description is filled in automatically when left empty, and the saved text contains
        ' this phrase.
        Assert.Contains("Tarihli Kullanıcı Grubu Tanımı", CStr(Deger("SELECT grp_ack FROM tbl_kulgrp WHERE kul_grp=@p0", "SISGRP1")))
        ' prohibitions: fuel stock and bank accounts
        Sec(fr.lv1, "SISGRP1", 1)
        fr.cmmgrpyasak.PerformClick()
        ' Rights are ticked by the code in column 1, not by position, so a change in list order
        ' does not change what is prohibited.
        For Each s As ListViewItem In fr.lvy.Items
            s.Checked = (s.SubItems(1).Text = "AKRSTKG" OrElse s.SubItems(1).Text = "BNKHSPG")
        Next
        fr.btnkaydet.PerformClick()
        Assert.Contains("Yasaklar Kaydedildi", SonMesaj())
        ' The prohibition is stored with "20" before the code, as the query shows.
        Assert.Equal(1L, CLng(Deger("SELECT COUNT(*) FROM tbl_kulgry WHERE kul_grp=@p0 AND kul_yskm=@p1", "SISGRP1", "20AKRSTKG")))
        ' auto-numbering: stock cards start at E0005
        Sec(fr.lv1, "SISGRP1", 1)
        fr.cmgrpokod.PerformClick()
        ' The first values are overwritten at once. The add that follows sees "EMTIA" and 12,
        ' which are refused as coding parameters.
        fr.cmbkodtur.SelectedIndex = 0 : fr.txtbbaslangic.Text = "E" : fr.txtbguncel.Text = "5"
        fr.txtbbaslangic.Text = "EMTIA" : fr.txtbguncel.Text = "12"
        fr.btnekle.PerformClick()
        Assert.Contains("Geçersiz Kodlama Parametreleri", SonMesaj())
        fr.cmbkodtur.SelectedIndex = 0 : fr.txtbbaslangic.Text = "E" : fr.txtbguncel.Text = "5"
        fr.btnekle.PerformClick()
        ' With the prefix "E" and current number 5, the first code is "E" followed by 5 padded to
        ' five digits: E00005.
        Assert.Equal("E00005", fr.Labelilkkod.Text)
        fr.btnkaydet.PerformClick()
        Assert.Equal("E", CStr(Deger("SELECT kodbsl FROM tbl_kulauto WHERE kul_ad=@p0 AND kodtip=@p1", "SISGRP1", "EMT")))
        ' reopened, the group shows its prohibitions ticked
        fr.Close()
        F.MDI1.cmgtan_kulgrp.PerformClick()
        fr = F.frm_tankulgrup
        Sec(fr.lv1, "SISGRP1", 1)
        ' After reopening, the ticks are rebuilt from the database. Only the two saved rights come
        ' back ticked, in list order.
        Assert.Equal({"AKRSTKG", "BNKHSPG"}, fr.lvy.Items.Cast(Of ListViewItem).Where(Function(s) s.Checked).Select(Function(s) s.SubItems(1).Text))
        Assert.Equal({"EMT"}, Satirlar(fr.lvAu))
        ' the login hands the group to the main window, whose menus of the prohibited sections close
        F.MDI1.Labelgrup.Text = "SISGRP1"
        F.MDI1.yasaklariuygula(Date.Today.ToShortDateString, "123")
        Assert.False(F.MDI1.cmstok_ak.Enabled)
        Assert.False(F.MDI1.cmmb_h.Enabled)
        Assert.True(F.MDI1.cmstok_em.Enabled)
        F.MDI1.cmstok_ak.Enabled = True : F.MDI1.cmmb_h.Enabled = True
        fr.Close()
    End Sub

    <Fact>
    Public Sub KullaniciHaklariVeHizliMenusuKaydedilirGrubuSilinemez()
        F.MDI1.cmgtan_kulgrp.PerformClick()
        Dim gr = F.frm_tankulgrup
        gr.btnyeni.PerformClick()
        gr.txtad.Text = "SISGRP2" : gr.txtack.Text = "Pompacılar"
        gr.btnkaydet.PerformClick()
        gr.Close()
        F.MDI1.cmgtan_kullanici.PerformClick()
        Dim fr = F.frm_tankullanici
        fr.btnyeni.PerformClick()
        fr.cmbkulgrp.Text = "SISGRP2" : fr.txtad.Text = "sisali" : fr.txtsifreA.Text = "12" : fr.txtsifreY.Text = "5678"
        fr.btnkaydet.PerformClick()
        ' A two-character opening password is refused before the user is saved.
        Assert.Contains("Geçersiz Açılış Şifresi", SonMesaj())
        fr.txtsifreA.Text = "abc1"
        ' Items 0 and 4 set vtanl and kulsim to 1. uyrposslip stays 0 until item 1 is ticked in
        ' the edit below.
        fr.lvyetki.Items(0).Checked = True : fr.lvyetki.Items(4).Checked = True
        fr.btnkaydet.PerformClick()
        Assert.Equal("SISGRP2", CStr(Deger("SELECT kul_grp FROM tbl_kullanici WHERE kul_ad=@p0", "sisali")))
        Assert.Equal(1, CInt(Deger("SELECT vtanl FROM tbl_kullanici WHERE kul_ad=@p0", "sisali")))
        Assert.Equal(1, CInt(Deger("SELECT kulsim FROM tbl_kullanici WHERE kul_ad=@p0", "sisali")))
        Assert.Equal(0, CInt(Deger("SELECT uyrposslip FROM tbl_kullanici WHERE kul_ad=@p0", "sisali")))
        ' The password is not stored as typed, yet selecting the row shows "abc1" again, so the
        ' form turns the stored value back for display.
        Assert.NotEqual("abc1", CStr(Deger("SELECT girissfr FROM tbl_kullanici WHERE kul_ad=@p0", "sisali")))
        ' the row shows its passwords and rights again
        Sec(fr.lv1, "sisali", 2)
        Assert.Equal("abc1", fr.txtsifreA.Text)
        Assert.True(fr.lvyetki.Items(4).Checked)
        ' change: the right to delete is given, the password changes
        fr.cmmduzelt.PerformClick()
        fr.lvyetki.Items(1).Checked = True : fr.txtsifreA.Text = "abc2"
        fr.btnkaydet.PerformClick()
        Assert.Equal(1, CInt(Deger("SELECT uyrposslip FROM tbl_kullanici WHERE kul_ad=@p0", "sisali")))
        Sec(fr.lv1, "sisali", 2)
        Assert.Equal("abc2", fr.txtsifreA.Text)
        ' quick menu
        fr.cmmhizlibas.PerformClick()
        For Each s As ListViewItem In fr.lvm.Items
            s.Checked = (s.SubItems(1).Text = "cmstok_emLST")
        Next
        fr.btnkaydet.PerformClick()
        Assert.Contains("Hızlı Menü Kaydı Başarılı", SonMesaj())
        ' The quick-menu row holds "03" followed by the menu item's name. kullanici_menusu_doldur
        ' then builds ToolStrip2 buttons whose Tag is that name.
        Assert.Equal("03cmstok_emLST", CStr(Deger("SELECT hmpdeger FROM tbl_kulhmen WHERE kulid=@p0", "sisali")))
        F.MDI1.kullanici_menusu_doldur("sisali", "SIS", "P6")
        Assert.Contains("cmstok_emLST", F.MDI1.ToolStrip2.Items.Cast(Of ToolStripItem).Select(Function(b) CStr(b.Tag)))
        ' a group with users is not deleted
        fr.Close()
        F.MDI1.cmgtan_kulgrp.PerformClick()
        gr = F.frm_tankulgrup
        Sec(gr.lv1, "SISGRP2", 1)
        gr.cmmsil.PerformClick()
        ' Deleting a group is refused while one user still belongs to it. The user is deleted
        ' first, and then the group delete goes through.
        Assert.Contains("Grubuna Bağlı 1 Adet Kullanıcı Var", SonMesaj())
        gr.Close()
        ' the user is deleted, then the group
        F.MDI1.cmgtan_kullanici.PerformClick()
        fr = F.frm_tankullanici
        Sec(fr.lv1, "sisali", 2)
        fr.cmmsil.PerformClick()
        Assert.Equal(0L, CLng(Deger("SELECT COUNT(*) FROM tbl_kullanici WHERE kul_ad=@p0", "sisali")))
        fr.Close()
        F.MDI1.cmgtan_kulgrp.PerformClick()
        gr = F.frm_tankulgrup
        Sec(gr.lv1, "SISGRP2", 1)
        gr.cmmsil.PerformClick()
        Assert.Equal(0L, CLng(Deger("SELECT COUNT(*) FROM tbl_kulgrp WHERE kul_grp=@p0", "SISGRP2")))
        gr.Close()
    End Sub

    <Fact>
    Public Sub DovizTanimlanirKuruGirilirVeSilinir()
        F.MDI1.cmgtan_doviz.PerformClick()
        Dim fr = F.frm_tandoviz
        fr.btnyeni.PerformClick()
        ' The rates are typed with a decimal comma. An unreadable selling rate is refused, and
        ' "33,25" is stored as 33.25.
        fr.txtad.Text = "SISUSD" : fr.txtalkur.Text = "32,5" : fr.txtsatkur.Text = "x"
        fr.btnkaydet.PerformClick()
        Assert.Contains("Hatalı Satış Kuru", SonMesaj())
        fr.txtsatkur.Text = "33,25"
        fr.btnkaydet.PerformClick()
        Assert.Equal(33.25, CDbl(Deger("SELECT satkur_guncel FROM tbl_doviztan WHERE dovizad=@p0", "SISUSD")))
        Sec(fr.lv1, "SISUSD")
        fr.cmmduzelt.PerformClick()
        fr.txtalkur.Text = "34,1" : fr.txtsatkur.Text = "34,9"
        fr.btnkaydet.PerformClick()
        Assert.Equal(34.1, CDbl(Deger("SELECT alkur_guncel FROM tbl_doviztan WHERE dovizad=@p0", "SISUSD")))
        ' After the edit the currency is still one row, so saving an edit updates the row and does
        ' not insert another.
        Assert.Single(Satirlar(fr.lv1).Where(Function(s) s = "SISUSD"))
        ' a currency that a cash register keeps is not deleted
        save_ksatan(sidolustur(), "SISKASA", "SISUSD", "1", "0", "0", Baglanti)
        Sec(fr.lv1, "SISUSD")
        fr.cmmsil.PerformClick()
        Assert.Contains("Döviz Türünü Kullanan 1 Adet Kasa veya Banka Hesabı Var", SonMesaj())
        Assert.Equal(1L, CLng(Deger("SELECT COUNT(*) FROM tbl_doviztan WHERE dovizad=@p0", "SISUSD")))
        delete_ksatan("SISKASA")
        Sec(fr.lv1, "SISUSD")
        fr.cmmsil.PerformClick()
        Assert.Equal(0L, CLng(Deger("SELECT COUNT(*) FROM tbl_doviztan WHERE dovizad=@p0", "SISUSD")))
        fr.Close()
    End Sub

    <Fact>
    Public Sub SmsVeEPostaTanimlariKaydedilir()
        F.MDI1.cmgtan_sms.PerformClick()
        Dim sm = F.frm_tansms
        ' The sender-name field is left empty so the save is refused. The next save fills it in.
        sm.txtkulad.Text = "sisuser" : sm.txtsifre.Text = "p" : sm.txtsunucu.Text = "http://127.0.0.1:8089/"
        sm.txtsunucuad.Text = "" : sm.txtdestekkod.Text = "D1" : sm.txtgsm.Text = "5550000000"
        sm.btnkaydet.PerformClick()
        Assert.Contains("Bilgileri Tam Doldurunuz", SonMesaj())
        sm.txtsunucuad.Text = "SISBASLIK"
        sm.btnkaydet.PerformClick()
        ' The SMS row is keyed by the current branch number, which the fixture sets to 1.
        Assert.Equal("sisuser", CStr(Deger("SELECT kulad FROM tbl_smsset WHERE operator=@p0", F.MDI1.lb_sube.Text)))
        sm.Close()
        F.MDI1.cmgtan_sms.PerformClick()
        Assert.Equal("SISBASLIK", F.frm_tansms.txtsunucuad.Text)
        F.frm_tansms.Close()
        ' smsbilgial reads the saved settings into the main window's labels.
        F.MDI1.smsbilgial()
        Assert.Equal("sisuser", F.MDI1.lblsms_user.Text)

        F.MDI1.cmgtan_mail.PerformClick()
        Dim ml = F.frm_tanmail
        ml.txtsmtp.Text = "smtp.sis" : ml.txtpop3.Text = "pop.sis" : ml.txtad.Text = "SIS" : ml.txtemail.Text = "a@sis"
        ml.txtbaslik.Text = "Ekstre" : ml.txtport.Text = "25" : ml.txtkullanici.Text = "a" : ml.txtsifre.Text = "b"
        ml.btnkaydet.PerformClick()
        Assert.Contains("Kayıt Başarılı", SonMesaj())
        F.MDI1.cmgtan_mail.PerformClick()
        Assert.Equal("smtp.sis", F.frm_tanmail.txtsmtp.Text)
        F.frm_tanmail.Close()
    End Sub
#End Region

#Region "Ana pencere"

    <Fact>
    Public Sub AjandaNotuKaydedilirYenilenirSilinir()
        Dim m = F.MDI1
        ' Two saves on the same day leave one row, so the second save replaces the note. Clearing
        ' the text and refreshing loads the note again. Moving the date picker to another day
        ' shows that day's empty note.
        m.DateTimePicker1.Value = New Date(2026, 3, 9)
        m.txtjannot.Text = "SIS tanker 14:00"
        m.btnj_kaydet.PerformClick()
        m.txtjannot.Text = "SIS tanker 15:00"
        m.btnj_kaydet.PerformClick()
        Assert.Equal(1L, CLng(Deger("SELECT COUNT(*) FROM TBL_USEMSG WHERE userid=@p0 AND mday=9 AND mmonth=3", m.lb_kullanici.Text)))
        m.txtjannot.Text = ""
        m.btnj_yenile.PerformClick()
        Assert.Equal("SIS tanker 15:00", m.txtjannot.Text)
        m.DateTimePicker1.Value = New Date(2026, 3, 10)
        Assert.Equal("", m.txtjannot.Text)
        m.DateTimePicker1.Value = New Date(2026, 3, 9)
        ' Deleting on the 9th removes the row and empties the text box.
        m.btnj_sil.PerformClick()
        Assert.Equal("", m.txtjannot.Text)
        Assert.Equal(0L, CLng(Deger("SELECT COUNT(*) FROM TBL_USEMSG WHERE userid=@p0 AND mday=9 AND mmonth=3", m.lb_kullanici.Text)))
        ' Closing the panel sets its state label to "0". Opening it restores the height of 373.
        m.btnpanKapa.PerformClick()
        Assert.Equal("0", m.lblpandurum.Text)
        m.btnpanAc.PerformClick()
        Assert.Equal(373, m.PanelMesaj.Height)
    End Sub
#End Region
#Region "Diğer: lisans, uygulamalar, devir"
    <Fact>
    Public Sub LisansTalebiVeAktivasyonReddedilir()
        ' The company points at the class database, so the license window has a company to choose.
        FirmaHazir("SIS Lisans", Vt)
        Giris().tl_ayarlar.PerformClick()
        F.frm_genelayar.btnlisans.PerformClick()
        Dim ls = F.frm_lisans1
        ' A three-digit serial is refused. A six-digit one passes the check and the request goes
        ' out, fails to connect, and is refused. The connection message is somewhere among the
        ' messages, not necessarily the last.
        ls.cmbfirma.Text = "SIS Lisans" : ls.txtatiseri.Text = "123" : ls.txtgsm.Text = "5551234567"
        ls.btnkaydet.PerformClick()
        Assert.Contains("Geçersiz Lumo Seri No", SonMesaj())
        ls.txtatiseri.Text = "123456"
        ls.btnkaydet.PerformClick()
        Assert.Contains("Talep Reddedildi", SonMesaj())
        Assert.Contains(Mesajlar, Function(m) m.Contains("LumoNetwork Bağlantısı Başarısız"))
        ' A wrong answer code is refused. The activation keys below are refused in the same way,
        ' and sharing fails to connect.
        ls.txtaticevap.Text = "12345"
        ls.btndogrula.PerformClick()
        Assert.Contains("Geçersiz Cevap", SonMesaj())
        ls.Close()
        F.frm_genelayar.btnaktive.PerformClick()
        Dim ak = F.frm_aktivite
        ak.txtak1.Text = "111111" : ak.txtak2.Text = "222222"
        ak.btndogrula.PerformClick()
        Assert.Contains("Geçersiz Anahtar", SonMesaj())
        ak.cmmpaylas.PerformClick()
        Assert.Contains("NorvaleNetwork Bağlantısı Başarısız", SonMesaj())
        ak.Close()
        F.frm_genelayar.Close()
        FirmaKaldir("SIS Lisans")
    End Sub

    <Fact>
    Public Sub SqlPenceresiSorguyuCalistirirVeSonucuListeler()
        ' The SQL window takes its connection from this OLE DB string, so it is set for the class
        ' database.
        F.MDI1.Labelcon.Text = "Provider=SQLOLEDB.1;Data Source=" & Sunucu & ";initial catalog=" & Vt & ";User ID =sa;Password =sa"
        F.MDI1.cmmsqlscript.PerformClick()
        Dim fr = F.frm_sql
        fr.rtext1.Text = "SELECT COUNT(*) AS sayi FROM tbl_kulgrp WHERE kul_grp='YOK'"
        ' The count is 0 because no group has that name. The result shows up as a list with one
        ' column per result column.
        fr.Button2.PerformClick()
        Assert.Equal("sayi", Listeler(fr)(0).Columns(0).Text)
        Assert.Equal("0", Listeler(fr)(0).Items(0).Text)
        ' After Button4, running again gives a one-row result whose first column is sttborc.
        fr.Button4.PerformClick()
        fr.Button2.PerformClick()
        Assert.Equal("sttborc", Listeler(fr)(0).Columns(0).Text)
        Assert.Single(Listeler(fr)(0).Items.Cast(Of ListViewItem))
        ' a batch of two queries shows the second table on a tab of the window
        fr.rtext1.Text = "SELECT 1 AS bir; SELECT 2 AS iki"
        fr.Button2.PerformClick()
        Assert.Equal("iki", Listeler(fr)(1).Columns(0).Text)
        Assert.Equal("2", Listeler(fr)(1).Items(0).Text)
        fr.Close()
    End Sub

    <Fact>
    Public Sub HakkindaGosterilirGeriBildirimKapali()
        ' The about box of the main window and the one in general settings show different product
        ' texts. btnkapat closes the general settings.
        F.MDI1.cmhakkinda.PerformClick()
        Assert.StartsWith("Örnek PTW-6", SonMesaj())
        Giris().tl_ayarlar.PerformClick()
        F.frm_genelayar.btnhakkinda.PerformClick()
        Assert.StartsWith("Örnek Petworks-6", SonMesaj())
        F.frm_genelayar.btnkapat.PerformClick()
        Assert.False(F.MDI1.SistemBilgisiToolStripMenuItem.Enabled)
        ' feedback to the vendor is switched off in the menu
        Assert.False(F.MDI1.cmmgerbilgi.Enabled)
    End Sub

    <Fact>
    Public Sub ElTerminalineStokVeSayimGiderSayilanGeriAlinir()
        ' Sets up a stock card, a count, and a count row with 10 for the card's barcode. The
        ' device is then given a counted 7, and the difference asserted at the end, 3, is 10 − 7.
        EmtiaKarti("SISM1", "SIS Mobil Ürün", "869SIS1")
        save_esayim_master("SISSAY1", Date.Today.ToShortDateString, "SIS sayım", "0", 1, "1")
        save_esayim_detay("SISSAY1", "GENEL", "SISM1", "SIS Mobil Ürün", "869SIS1", "10", "25")
        Dim cihaz = "/tmp/sistem/AtiMobil.sdf"
        IO.Directory.CreateDirectory("/tmp/sistem")
        ' An empty file is made for the device database. The schema script from stubs then creates
        ' its tables before the program connects.
        IO.File.WriteAllBytes(cihaz, {})
        Dim kok = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../.."))
        Dim c As New System.Data.SqlServerCe.SqlCeConnection("Data Source=" & cihaz)
        c.Open()
        Dim k As New System.Data.SqlServerCe.SqlCeCommand(IO.File.ReadAllText(kok & "/stubs/SqlServerCe/atimobil.sql"), c)
        k.ExecuteNonQuery()
        c.Close()
        F.MDI1.cmatimobtrn.PerformClick()
        Dim fr = F.frm_atimobil
        ' The window reads the device from the file named in lbldroot. Button2 connects, and
        ' Button3 and Button4 send data, after which the device holds the stock row with its name.
        fr.lbldroot.Text = cihaz
        fr.cmbsayim.SelectedItem = "SISSAY1"
        fr.Button2.PerformClick()
        Assert.Contains("Bağlantı Başarılı", SonMesaj())
        fr.Button3.PerformClick()
        fr.Button4.PerformClick()
        c = New System.Data.SqlServerCe.SqlCeConnection("Data Source=" & cihaz)
        c.Open()
        Dim okur = New System.Data.SqlServerCe.SqlCeCommand("SELECT stokad FROM tbl_stok WHERE barkod='869SIS1'", c).ExecuteReader()
        Assert.True(okur.Read())
        Assert.Equal("SIS Mobil Ürün", CStr(okur("stokad")))
        okur.Close()
        ' the handheld counts 7
        Call New System.Data.SqlServerCe.SqlCeCommand("UPDATE tbl_symdet SET xsayilan=7 WHERE xbarcod='869SIS1'", c).ExecuteNonQuery()
        c.Close()
        ' btnsayoku reads the device's counted rows, listed by barcode. btnsayaktar writes the
        ' counted quantity back into the count detail.
        fr.btnsayoku.PerformClick()
        Assert.Equal({"869SIS1"}, Satirlar(fr.lv1))
        fr.btnsayaktar.PerformClick()
        Assert.Contains("Aktarım Başarılı", SonMesaj())
        Assert.Equal(7.0, CDbl(Deger("SELECT vsayim FROM tbl_emtsymdet WHERE sayimno=@p0 AND barkod=@p1", "SISSAY1", "869SIS1")))
        Assert.Equal(3.0, CDbl(Deger("SELECT fark FROM tbl_emtsymdet WHERE sayimno=@p0 AND barkod=@p1", "SISSAY1", "869SIS1")))
        fr.Close()
    End Sub

    <Fact>
    Public Sub OncekiFirmadanEmtiaKartlariDevredilir()
        EmtiaKarti("SISD1", "SIS Devir Ürün", "869SISD1")
        ' The old company uses the class database, which holds the card made above. The new
        ' company's database is dropped and then created empty, so the card can only get there
        ' through the carry-over.
        FirmaHazir("SIS Eski", Vt)
        VtSil("sis_devir")
        Dim fr = Firmalar()
        If Not Satirlar(fr.lv1).Contains("SIS Devir") Then FirmaEkle(fr, "SIS Devir", "sis_devir")
        Sec(fr.lv1, "SIS Devir")
        fr.cmmvtolustur.PerformClick()
        fr.Close()
        Giris().tl_ayarlar.PerformClick()
        F.frm_genelayar.btndevir.PerformClick()
        Dim dv = F.frm_zzdevir
        ' Choosing one company as both old and new is refused before any connection is made.
        dv.cmbfirma1.SelectedItem = "SIS Eski" : dv.cmbfirma2.SelectedItem = "SIS Eski"
        dv.btnbaglan.PerformClick()
        Assert.Contains("Eski ve Yeni Firmalar Aynı Olamaz", SonMesaj())
        dv.cmbfirma2.SelectedItem = "SIS Devir"
        dv.btnbaglan.PerformClick()
        Assert.Contains("Yeni Firma Bağlantısı Başarılı", Satirlar(dv.lv1))
        dv.txtsubeno.Text = "1"
        dv.Button2.PerformClick()
        dv.btnemt.PerformClick()
        Assert.Contains("Emtia Stok Kartları Aktarıldı.", Satirlar(dv.lv1))
        Assert.Equal("SIS Devir Ürün", CStr(VtDeger("sis_devir", "SELECT stk_ad FROM tbl_emtstk WHERE stk_kod=@p0", "SISD1")))
        ' the other carry-overs run without a warning row
        For Each d In {dv.btnakr, dv.btnpch, dv.btnprs, dv.btnggk, dv.btnbnk, dv.btncek, dv.btnada, dv.btnvos, dv.btnkasa, dv.btnchk}
            d.PerformClick()
        Next
        ' A result row whose column 1 reads "1" is taken as a warning. After the remaining
        ' carry-overs, no such row may exist.
        Assert.Empty(dv.lv1.Items.Cast(Of ListViewItem).Where(Function(x) x.SubItems(1).Text = "1").Select(Function(x) x.Text))
        ' ToolStripButton1 closes and disposes the window, so the next click on btndevir opens a
        ' new instance.
        dv.ToolStripButton1.PerformClick()
        Assert.True(dv.IsDisposed)
        ' to a P8 database typed in by hand: the stock carry-over
        VtDeger("sis_devir", "DELETE FROM tbl_emtstk")
        F.frm_genelayar.btndevir.PerformClick()
        dv = F.frm_zzdevir
        dv.cmbfirma1.SelectedItem = "SIS Eski"
        dv.TXTP8_SERVER.Text = Sunucu : dv.TXTP8_VTB.Text = "sis_devir" : dv.TXTP8_KUL.Text = "sa" : dv.TXTP8_SIFRE.Text = "sa"
        dv.Button1.PerformClick()
        Assert.Contains("P8 Bağlantısı Başarılı", Satirlar(dv.lv1))
        dv.Button2.PerformClick()
        dv.Button3.PerformClick()
        Assert.Equal("SIS Devir Ürün", CStr(VtDeger("sis_devir", "SELECT stk_ad FROM tbl_emtstk WHERE stk_kod=@p0", "SISD1")))
        Assert.Empty(dv.lv1.Items.Cast(Of ListViewItem).Where(Function(x) x.SubItems(1).Text = "1").Select(Function(x) x.Text))
        dv.Close()
        F.frm_genelayar.Close()
        FirmaKaldir("SIS Devir")
        FirmaKaldir("SIS Eski")
    End Sub
    <Fact>
    Public Sub GirisFirmalariListelerDestekKodsuzReddeder()
        FirmaHazir("SIS Giriş", Vt)
        Dim g = Giris()
        Assert.Contains("SIS Giriş", g.cmbfirma.Items.Cast(Of String))
        ' The user and password are never checked here, because the support code prompt comes
        ' first.
        g.cmbfirma.Text = "SIS Giriş" : g.txtkullanici.Text = "sisali" : g.txtsifre.Text = "x"
        ' the start-up support code is asked first; a wrong one ends the program (Application.Exit,
        ' held back here so that the other tests keep their windows)
        Dim cikis = 0
        ' Runs on the UI thread. Closing with reason ApplicationExitCall is cancelled and counted,
        ' while any other close reason goes through. It is attached to every form open now, so
        ' none of them is closed by the exit.
        Dim tut As FormClosingEventHandler = Sub(s, e)
                                                 If e.CloseReason = CloseReason.ApplicationExitCall Then e.Cancel = True : cikis += 1
                                             End Sub
        Dim formlar = Application.OpenForms.Cast(Of Form).ToList()
        For Each fo In formlar
            AddHandler fo.FormClosing, tut
        Next
        ' The prompt is a plain form with a text box. The fixture's watcher only answers such
        ' forms while Girdiler has entries, and Hazirla emptied it. This thread answers instead,
        ' checking every 50 ms for up to 100 rounds (about five seconds). BeginInvoke runs the
        ' typing and the OK click on the UI thread, which keeps pumping messages while tl_devam
        ' waits on the prompt.
        Dim yanit As New Threading.Thread(
            Sub()
                For i = 1 To 100
                    Threading.Thread.Sleep(50)
                    Dim kutu = Application.OpenForms.Cast(Of Form).ToList().FirstOrDefault(Function(x) x.Text = "Başlangıç Destek Kodu")
                    If kutu IsNot Nothing Then
                        kutu.BeginInvoke(New Action(Sub()
                                                        kutu.Controls.OfType(Of TextBox).First().Text = "YANLIS"
                                                        kutu.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                                                    End Sub))
                        Exit For
                    End If
                Next
            End Sub) With {.IsBackground = True}
        yanit.Start()
        Try
            g.tl_devam.PerformClick()
        Finally
            ' The handlers are removed even when the click throws, so later closes of these forms
            ' behave normally.
            For Each fo In formlar
                RemoveHandler fo.FormClosing, tut
            Next
        End Try
        Assert.Contains("Geçersiz Kod", SonMesaj())
        Assert.True(cikis > 0)
        Assert.False(F.MDI1.IsDisposed)
        g.Close()
        FirmaKaldir("SIS Giriş")
    End Sub

    <Fact>
    Public Sub SuresiDolanLisansCalismaMenuleriniKapatir()
        Dim m = F.MDI1
        ' The enabled state of every item that the expired-license path may change is recorded.
        ' The Finally block restores the states by index, so the other tests see the menus as
        ' before.
        Dim ogeler = m.MenuStrip.Items.Cast(Of ToolStripItem).Concat(m.ToolStrip2.Items.Cast(Of ToolStripItem)).
            Concat({m.UygulamalarToolStripMenuItem, m.cmgentanim}).ToList()
        Dim durum = ogeler.Select(Function(o) o.Enabled).ToList()
        m.Labelgrup.Text = "SISYOK"
        Try
            ' The date is in the past, so the license counts as expired. Every top-level menu
            ' except tm_diger is disabled, and cmgentanim inside it is disabled too.
            ' ToolStripButton1 stays enabled so the user can still switch user.
            m.yasaklariuygula("01.01.2020", "123")
            Assert.Contains("Lisans Süresi Dolmuştur", SonMesaj())
            Assert.All(m.MenuStrip.Items.Cast(Of ToolStripItem).Where(Function(o) o IsNot m.tm_diger), Sub(o) Assert.False(o.Enabled))
            Assert.True(m.tm_diger.Enabled)
            Assert.False(m.cmgentanim.Enabled)
            Assert.True(m.ToolStripButton1.Enabled)
        Finally
            For i = 0 To ogeler.Count - 1
                ogeler(i).Enabled = durum(i)
            Next
            m.lblaktive.Visible = False
        End Try
    End Sub

    <Fact>
    Public Sub KullaniciDegistirGiriseDonerVeFirmalariListeler()
        FirmaHazir("SIS Kullanıcı", Vt)
        ' The master connection is closed first, as the Giris helper does.
        conAC.Close()
        Dim eski = F.MDI1
        Dim adlar = {"lblstrCN", "Labeldb", "Labeldb_use", "Labeldb_pas", "lb_sube", "lb_kullanici", "Labelkullid", "lblyetsifre", "Labelcon"}
        ' The labels are reached through properties by name, which lets the same list of names be
        ' read from the old window and written into the new one.
        Dim etiket = Function(pencere As MDI1, ad As String) GetType(MDI1).GetProperty(ad, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(pencere)
        Dim degerler = adlar.Select(Function(a) CStr(etiket(eski, a).Text)).ToList()
        ' ToolStripButton1 disposes the main window and shows the login. Reading F.MDI1 later
        ' gives a new instance, because a disposed default form is recreated on access.
        eski.ToolStripButton1.PerformClick()
        Bekle()
        Try
            Assert.True(eski.IsDisposed)
            Assert.True(F.frm_login.Visible)
            Assert.Contains("SIS Kullanıcı", F.frm_login.cmbfirma.Items.Cast(Of String))
        Finally
            ' the main window as the fixture left it
            Dim m = F.MDI1
            ' The new main window gets the fixture's connection, branch, user and password labels
            ' back, and is shown so that later tests find it as Hazirla left it.
            For i = 0 To adlar.Length - 1
                etiket(m, adlar(i)).Text = degerler(i)
            Next
            m.Show()
        End Try
        F.frm_login.Close()
        FirmaKaldir("SIS Kullanıcı")
    End Sub

    <Fact>
    Public Sub NetIsletmeSermayesiYenilenir()
        ' The label is set to "-" first, so a numeric value afterwards proves it was recalculated.
        F.MDI1.Labelnet.Text = "-"
        F.MDI1.cmmnisyenile.PerformClick()
        Assert.False(F.frm_netisletme.Visible)
        ' the summary reaches the main window's status bar: net = assets - debts
        Dim m = F.MDI1
        ' Net is the sum of the seven asset labels minus the two debt labels, compared to 2
        ' decimals. Assets of 1000 and debts of 250 must show 750.
        Dim varlik = {m.Labelcatop, m.Labelakalistop, m.Labelemalistop, m.Labelbnkal, m.Labelksalkur, m.Labelalcek1, m.Labelprstop}.Sum(Function(l) CDbl(l.Text))
        Dim borc = CDbl(m.Labelcbtop.Text) + CDbl(m.Labelvercek1.Text)
        Assert.Equal(varlik - borc, CDbl(m.Labelnet.Text), 2)
    End Sub
#End Region
End Class
