' Runs a three-tab point-of-sale screen. Scanned or typed barcodes are looked up in the product
' table, added as rows to the active tab's list, and totalled with their VAT share. Completing a
' sale saves each row, sends it as a sale line to the fiscal cash register through the InposExt
' calls, pays and ends the sale there, optionally writes a JSON document and prints an information
' slip, and then clears the list. Device work follows a fixed order: INPOS_BAGLA connects and logs
' the cashier in, items are added only while the sale state reads 1, and INPOS_ODEMEEKLE adds the
' payment before ending the sale. Many fields are shared scratch state, above all Listvi, Listson,
' Lvhesap and GL_EKRANNO, which each method points at the list it works on.
Imports System.IO
Imports Inpos
Public Class frm_mavarsatis

    ''' <summary>
    ''' Scratch values for the product-entry path. Amounts are kept as strings and converted
    ''' implicitly whenever they meet arithmetic, so their text depends on the current culture's
    ''' number format.
    ''' </summary>
    Dim okumiktar As String, okuad As String, okugrup As String, satirtutar As String, kdvsiztutar As String
    Dim listekdv As String, listeara As String, listeurun As String
    Dim wstkkod As String, wkilo As String, pgelmiktar As String
    Dim InvImage As String

    ''' <summary>
    ''' Slip header values. satistamamlamaislemleri fills them just before printing and
    ''' PrintDocument1_PrintPage draws them.
    ''' </summary>
    Dim GL_FISCHAD As String, GL_FISTARIH As String, GL_FISBELGENO As String, GL_KARTNO As String, GL_FISTUTAR As String
    ''' <summary>
    ''' VB applies the single trailing As String to every name in the list, so satstokad_ and
    ''' STR_STMIKTAR are Strings too. The satstok* fields only hold the row being drawn on the slip.
    ''' </summary>
    Dim satstokad_, STR_STMIKTAR, satstokbf_ As String, satirkdvsi As String, GL_EKRANNO As String, satstoktutar_ As String, GLJ_RAKAM As String

    ''' <summary>
    ''' HUekdeger collects one JSON fiscal-item fragment per row of the sale being completed.
    ''' satistamamlamaislemleri resets it and fills it, and jsonsatiryaz wraps it into a whole
    ''' document, so the two must run in that order for the same sale.
    ''' </summary>
    Dim json, HUekdeger, GEL_MIKTAR, GEL_BFIYAT, GEL_STKAD, GL_DEPARTMN, GJ_ODETYPE, GJ_INDEKS, Payments, GJ_ADJUST As String
    ''' <summary>
    ''' Shared references to one of lv1, lv2 or lv3. Each method reassigns the one it uses from a
    ''' screen number before touching it, so none of them can be relied on between calls.
    ''' </summary>
    Dim Listvi, Listson, Lvhesap As ListView
    ''' <summary>
    ''' urunbulundu is set by urun_aramasi and read by the barcode path to decide whether the row
    ''' can be added. KASAHATASI is reset to False on each item send.
    ''' </summary>
    Dim urunbulundu As Boolean, KASAHATASI As Boolean
    Dim intresim As Integer, gelenid As Integer
    Dim oInvImage As Bitmap
    Dim tableFont, senfont, titlefont, altfont, headfont As Font
    ''' <summary>
    ''' Column positions and widths for the slip, worked out in PrintSATFIS from the paper width and
    ''' margins.
    ''' </summary>
    Dim X1 As Integer, X2 As Integer, X3 As Integer, Y As Integer
    Dim W1 As Integer, W2 As Integer, W3 As Integer, SatEkran As Integer
    ''' <summary>
    ''' One connection and one command object, reused by get_stkdepartman1. The connection string is
    ''' set again and the connection is opened and closed on every call.
    ''' </summary>
    Dim DBget As New SqlClient.SqlConnection
    Dim CmdSQLGet As New SqlClient.SqlCommand
    Dim ReadSQLget As SqlClient.SqlDataReader
    ''' <summary>
    ''' Filled by InposExt.SaleState in INPOS_SATISDURUMU. INPOS_SATISBASLAT zeroes its receipt and
    ''' Z numbers before starting a sale.
    ''' </summary>
    Dim receipt As Inpos.InposSaleReceipt
    ''' <summary>
    ''' Created with a count of 0. INPOS_SATISKALEMIEKLE reads count to pick the single-item or
    ''' multiple-item send and sets it back to 0 after every attempt, and INPOS_SATISIPTAL also
    ''' zeroes it.
    ''' </summary>
    Dim saleItems As New Inpos.InposEcrMultipleSaleItems(0)
    ''' <summary>
    ''' Passed as the timeout argument to every InposExt call here that takes one.
    ''' </summary>
    Dim timeout As UInt32 = 5000
    ''' <summary>
    ''' Stop flag for the retry loop in INPOS_BAGLA. FormClosing sets it so a connect attempt still
    ''' looping through DoEvents ends, and INPOS_BAGLA itself sets it again when it finishes.
    ''' </summary>
    Dim closing As [Boolean] = False
    Dim StateCallback As InposExt.EcrStateChangeCallback
    ''' <summary>
    ''' Turkish display labels for the library's unit values. The strings INPOS_SATISKALEMIEKLE
    ''' accepts in birim_ include these labels plus a few abbreviations.
    ''' </summary>
    Private Shared ReadOnly UnitNames As Dictionary(Of Inpos.Unit, String) = New Dictionary(Of Inpos.Unit, String)() _
        From {
            {Inpos.Unit.ADET, "Adet"},
            {Inpos.Unit.GRAM, "Gram"},
            {Inpos.Unit.KILOGRAM, "Kilogram"},
            {Inpos.Unit.TON, "Ton"},
            {Inpos.Unit.MILILITRE, "Mililitre"},
            {Inpos.Unit.LITRE, "Litre"},
            {Inpos.Unit.METRE, "Metre"},
            {Inpos.Unit.KILOMETRE, "Kilometre"},
            {Inpos.Unit.PORSIYON, "Porsiyon"}
        }
    ''' <summary>
    ''' Display labels for the library's invoice types.
    ''' </summary>
    Private Shared ReadOnly InvoiceTypeNames As Dictionary(Of Inpos.InvoiceType, String) = New Dictionary(Of Inpos.InvoiceType, String)() _
        From {
            {Inpos.InvoiceType.FATURA, "Fatura"},
            {Inpos.InvoiceType.EFATURA, "E-Fatura"},
            {Inpos.InvoiceType.EARSIV, "E-Arşiv Fatura"}
        }
    ''' <summary>
    ''' Display labels for the two customer-number kinds.
    ''' </summary>
    Private Shared ReadOnly CustomerNoTypeNames As Dictionary(Of Inpos.CustomerNoType, String) = New Dictionary(Of Inpos.CustomerNoType, String)() _
        From {
            {Inpos.CustomerNoType.TCKN, "TCKN"},
            {Inpos.CustomerNoType.VKN, "VKN"}
        }
    ''' <summary>
    ''' Display labels for the library's sale types.
    ''' </summary>
    Private Shared ReadOnly SaleTypeNames As Dictionary(Of Inpos.InposSaleType, String) = New Dictionary(Of Inpos.InposSaleType, String)() _
        From {
            {Inpos.InposSaleType.NORMAL, "Normal"},
            {Inpos.InposSaleType.INVOICED, "Faturalı"},
            {Inpos.InposSaleType.FOOD, "Yemek Kartı"},
            {Inpos.InposSaleType.PREPAYMENT, "Avans"},
            {Inpos.InposSaleType.CREDIT, "Cari Hesap"},
            {Inpos.InposSaleType.EXPENSESLIP, "Gider Pusulası"}
        }
    ''' <summary>
    ''' Display labels for the library's payment types. INPOS_ODEMEEKLE maps the short payment codes
    ''' onto these same enum values.
    ''' </summary>
    Private Shared ReadOnly PaymentTypeNames As Dictionary(Of Inpos.PaymentType, String) = New Dictionary(Of Inpos.PaymentType, String)() _
        From {
            {Inpos.PaymentType.CASH, "Nakit"},
            {Inpos.PaymentType.CARD, "Banka/Kredi Kartı"},
            {Inpos.PaymentType.FOOD, "Yemek Kartı"},
            {Inpos.PaymentType.COUPON, "Kredili"},
            {Inpos.PaymentType.CUSTOMER_ACCOUNT, "Veresiye"},
            {Inpos.PaymentType.OPEN_ACCOUNT, "Açık Hesap"}
        }

    Private Sub lv1_SelectedIndexChanged_1(sender As System.Object, e As System.EventArgs) Handles lv1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Tab index 0, 1 or 2 names the active sale screen. Adding 1 gives the screen number "1" to
    ''' "3" that listehesapla uses to total that tab's list and refresh its icon and lbltutar.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedIndex = 0 Then
            tlli_mesaj.Text = "Satış Ekranı-1 Aktif"
        ElseIf TabControl1.SelectedIndex = 1 Then
            tlli_mesaj.Text = "Satış Ekranı-2 Aktif"
        ElseIf TabControl1.SelectedIndex = 2 Then
            tlli_mesaj.Text = "Satış Ekranı-3 Aktif"
        End If
        listehesapla((TabControl1.SelectedIndex + 1).ToString())
    End Sub


    Private Sub lv3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lv3.SelectedIndexChanged

    End Sub

    Private Sub lv2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lv2.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Close raises FormClosing, which can still cancel when a list holds unsaved rows. The xmesaj
    ''' call runs either way.
    ''' </summary>
    Public Sub kapamaislem()
        xmesaj(Me.Text, "Kapatıldı", False)
        Me.Close()
    End Sub
    Private Sub btnkapat_Click(sender As System.Object, e As System.EventArgs) Handles btnkapat.Click
        kapamaislem()
    End Sub

    ''' <summary>
    ''' Refuses to close while any of the three lists holds rows. The lists are checked in order 1,
    ''' 2, 3 and only the first non-empty one is reported. When every list is empty and a device
    ''' serial is set, the cashier is logged out and the device connection is shut down.
    ''' </summary>
    Private Sub frm_mavarsatis_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If lv1.Items.Count > 0 Then
            MsgBox("Satış-1 Listedeki Ürünlerin Kaydını Yapınız !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            e.Cancel = True
        Else
            If lv2.Items.Count > 0 Then
                MsgBox("Satış-2 Listedeki Ürünlerin Kaydını Yapınız !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                e.Cancel = True
            Else
                If lv3.Items.Count > 0 Then
                    MsgBox("Satış-3 Listedeki Ürünlerin Kaydını Yapınız !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                    e.Cancel = True
                Else

                    ' A device is treated as configured only when the serial text is longer than
                    ' two characters.
                    If Len(MDI1.EcrSerialNoComboBox.Text) > 2 Then
                        ' Set before logging out so a connect loop that is still waiting in
                        ' INPOS_BAGLA stops at its next turn.
                        closing = True
                        INPOS_KASIYERCIKIS()
                        ' Exceptions from CloseAll are swallowed so the form still closes when the
                        ' device is already gone.
                        Try
                            InposExt.CloseAll()
                        Catch ex As System.Exception
                        End Try

                        lblmarmsg.Text = "Bağlı değil."
                    End If

                End If
            End If
        End If

    End Sub

    Private Sub frm_mavarsatis_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Panelbekle.Visible = False


        ' Index 0 is a standard sale and index 1 a return. listeye_ekle, satistamamlamaislemleri
        ' and yenisatis_hazirla all branch on this index or on the first letter of the text.
        cmbtur.Items.Clear()
        cmbtur.Items.Add("Standart Satış") : cmbtur.Items.Add("İade İşlemi")


        cmbtur.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Connects to the cash register when a serial is set. The wait panel is shown and DoEvents is
    ''' called first so the panel is painted before INPOS_BAGLA blocks in its retry loop.
    ''' </summary>
    Public Sub start3()

        If Len(MDI1.EcrSerialNoComboBox.Text) > 2 Then
            Me.Cursor = Cursors.WaitCursor
            Panelbekle.Visible = True
            Application.DoEvents()
            INPOS_BAGLA()
            lblmarmsg.Visible = True
            btnipiptal.Visible = True
            Me.Cursor = Cursors.Default
            Application.DoEvents()
            Panelbekle.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Zeroing the receipt's numbers before StartSale means the values left from an earlier sale
    ''' cannot be mistaken for the new one's.
    ''' </summary>
    Public Sub INPOS_SATISBASLAT()
        If Len(MDI1.EcrSerialNoComboBox.Text) < 2 Then Return
        receipt.receiptNo = 0
        receipt.zNo = 0
        Try
            Dim result As InposExtError = InposExt.StartSale(timeout)
            If result = InposExtError.OK Then
                lblmarmsg.Text = "Satış başladı."
            Else
                lblmarmsg.Text = "Satış başlatılamadı. Hata: " + CInt(result).ToString() + " (" + result.ToString() + ")" + Chr(10) + ErrorDetailString()
            End If
        Catch ex As System.Exception
            MsgBox(Err.Description, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Returns an empty string when the library reports no detail, so the error messages that
    ''' append it end with a bare line feed instead of an empty label.
    ''' </summary>
    Public Function ErrorDetailString() As [String]
        Dim detailCode As InposExtErrorDetail = InposExt.ErrorDetail()
        If detailCode = InposExtErrorDetail.NO_DETAIL Then
            Return ""
        End If
        Return "Hata Detayı: " + CInt(detailCode).ToString() + " (" + detailCode.ToString() + ")"
    End Function

    ''' <summary>
    ''' count is cleared first, so the next item send takes the single-item path even when the
    ''' cancel fails.
    ''' </summary>
    Public Sub INPOS_SATISIPTAL()
        saleItems.count = 0
        Dim result As InposExtError = InposExt.CancelSale(timeout)
        If result = InposExtError.OK Then
            lblmarmsg.Text = "Satış iptal edildi."
        Else
            lblmarmsg.Text = "Satış iptal edilemedi. Hata: " + CInt(result).ToString() + " (" + result.ToString() + ")" + Chr(10) + ErrorDetailString()
        End If
    End Sub


    ''' <summary>
    ''' Connects to the cash register named by the serial in the main window. It retries Initialize
    ''' until it succeeds, the listen address cannot be opened, or closing is set. It then reads the
    ''' sale limit, last Z time and device clock, logs the cashier in and registers the state
    ''' callback.
    ''' </summary>
    Public Sub INPOS_BAGLA()
        Dim sicilno As [String] = MDI1.EcrSerialNoComboBox.Text
        If Len(MDI1.EcrSerialNoComboBox.Text) < 2 Then Return
        If [String].IsNullOrEmpty(sicilno) Then
            lblmarmsg.Text = "Cihaz sicil no girilmemiş."
            Return
        End If

        ' The serial must be exactly 12 characters. Anything else stops here with a message and no
        ' connection attempt.
        If sicilno.Length <> 12 Then
            lblmarmsg.Text = "Cihaz sicil no geçerli değil."
            Return
        End If

        lblmarmsg.Text = "Cihaz bağlantısı bekleniyor..."
        Application.DoEvents()
        closing = False

        ' Loops for as long as Initialize returns any result other than the three handled below.
        ' Only closing, set from FormClosing during DoEvents, ends that wait from outside.
        While Not closing
            ' The serial is upper-cased and spaces are stripped from the listen IP before the
            ' call. The port comes from a numeric control and is converted to UInt16.
            Dim result As InposExtError = InposExt.Initialize(1, sicilno.ToUpper(), MDI1.ListenIP.Text.Replace(" ", ""), Convert.ToUInt16(MDI1.ListenPort.Value), 700)
            ' INVALID_CTOR_ARGUMENT ends the loop just like OK, so the status queries and the
            ' cashier login below still run after it.
            If result = InposExtError.OK OrElse result = InposExtError.INVALID_CTOR_ARGUMENT Then
                Exit While
            ElseIf result = InposExtError.IP_PORT_LISTEN_FAIL Then
                closing = True
                lblmarmsg.Text = "IP veya Port aktif değil."
                Return
            End If

            ' Keeps the window responsive between attempts and lets FormClosing run, which can set
            ' closing and end the loop.
            Application.DoEvents()
        End While


        If Not closing Then
            Dim limit As UInt64 = 0
            Dim zdatetime As Integer = 0
            Dim ecrdatetime As Integer = 0
            ' The three queries are chained, so the first one that fails stops the rest and
            ' limitResult holds its error. The cashier is logged in only when all three succeed.
            Dim limitResult As InposExtError = InposExt.SaleLimit(timeout, limit)
            If limitResult = InposExtError.OK Then
                limitResult = InposExt.LastZDateTime(timeout, zdatetime)
                If limitResult = InposExtError.OK Then
                    limitResult = InposExt.EcrDateTime(timeout, ecrdatetime)
                End If
            End If

            If limitResult <> InposExtError.OK Then
                Dim detailCode As InposExtErrorDetail = InposExt.ErrorDetail()
                lblmarmsg.Text = "Bağlı. Detay: " + detailCode.ToString()
            Else
                Dim ecr As [String] = ""
                InposExt.ActiveDevice(ecr)
                ' The limit arrives in hundredths and is divided by 100, so 1500000 shows as
                ' "15000.00". Both times are Unix times turned into dates by FromUnixTime.
                lblmarmsg.Text = "Bağlı. Satış limiti: " + [String].Format("{0:0.00}", (CDbl(limit) / 100)).ToString() + " TL Son Z: " + InposExt.FromUnixTime(zdatetime).ToString("dd.MM.yyyy HH:mm:ss") + " Yazarkasa saati: " + InposExt.FromUnixTime(ecrdatetime).ToString("dd.MM.yyyy HH:mm:ss") + " Etkin Cihaz: " + ecr
                Application.DoEvents()
                INPOS_KASIYERGIRIS()
            End If
            ' Registered whether or not the status queries succeeded, as long as the loop was not
            ' ended by closing.
            InposExt.SetEcrStateCallback(StateCallback)
        End If

        ' Marks the connect attempt as finished. The next call sets the flag back to False before
        ' it loops again.
        closing = True
    End Sub
    ''' <summary>
    ''' Returns the device's sale state as its integer value in text, or "99" when the query fails.
    ''' INPOS_SATISKALEMIEKLE accepts only "1".
    ''' </summary>
    Public Function INPOS_SATISDURUMU() As String
        Dim saleState As Inpos.InposEcrSaleState
        Dim totals As New Inpos.InposEcrSaleTotals()
        Dim result As InposExtError = InposExt.SaleState(timeout, saleState, totals, receipt)
        If result = InposExtError.OK Then
            Dim fonk_sonuc As String
            fonk_sonuc = CInt(saleState).ToString()
            Return fonk_sonuc
        Else
            Return "99"
        End If


    End Function

    ''' <summary>
    ''' Errors come back as a status message, and exceptions raised by the call are shown in a
    ''' message box and not rethrown.
    ''' </summary>
    Public Sub INPOS_KASIYERCIKIS()
        Try
            Dim result As InposExtError = InposExt.Logout(timeout)
            If result = InposExtError.OK Then
                lblmarmsg.Text = "Kasiyer hesabından çıkıldı."
            Else
                lblmarmsg.Text = "Kasiyer hesabından çıkılamadı. Hata: " + CInt(result).ToString() + " (" + result.ToString() + ")" + Chr(10) + ErrorDetailString()
            End If
        Catch ex As System.Exception
            MsgBox(Err.Description, MsgBoxStyle.OkOnly)
        End Try
    End Sub
    Public Sub INPOS_KASIYERGIRIS()
        Dim result As InposExtError = InposExt.Login(timeout)
        If result = InposExtError.OK Then
            lblmarmsg.Text = "Kasiyer hesabına girildi."
        Else
            lblmarmsg.Text = "Kasiyer hesabına girilemedi. Hata: " + CInt(result).ToString() + " (" + result.ToString() + ")" + Chr(10) + ErrorDetailString()
        End If
    End Sub

    ''' <summary>
    ''' Sends one sale line to the cash register. bfiyat_ must already be in hundredths and miktar_
    ''' in whole units. Nothing is sent unless the device's sale state reads "1". The unit label is
    ''' turned into the library's unit number, and the resulting totals are shown in lblmarmsg.
    ''' </summary>
    Public Sub INPOS_SATISKALEMIEKLE(ByVal urunadi_ As String, ByVal bfiyat_ As String, ByVal departman_ As String, ByVal birim_ As String, ByVal miktar_ As String)
        KASAHATASI = False

        ' Any state other than "1", including "99" from a failed query, skips this item with a
        ' message. The caller still goes on to the next row.
        Dim saleResult As String = INPOS_SATISDURUMU()
        If saleResult <> "1" Then
            MsgBox("Satış Kalemi Eklenemedi. Kasa Müsait Değil !" + vbCrLf + urunadi_)

            Return
        End If

        Dim result As InposExtError = InposExtError.OK
        Dim totals As InposEcrSaleTotals
        totals = New InposEcrSaleTotals()
        Dim eklenenKalem As Integer = 0
        Dim unitI As Integer
        ' Unit labels are matched exactly and case by case. For example "KG", "kg", "Kg" and
        ' "Kilogram" all give 2, but "KİLOGRAM" matches nothing.
        If birim_ = "Adet" Then
            unitI = 0
        ElseIf birim_ = "ADET" Then
            unitI = 0
        ElseIf birim_ = "adet" Then
            unitI = 0
        ElseIf birim_ = "Gram" Then
            unitI = 1
        ElseIf birim_ = "Kilogram" Then
            unitI = 2
        ElseIf birim_ = "KG" Then
            unitI = 2
        ElseIf birim_ = "kg" Then
            unitI = 2
        ElseIf birim_ = "Kg" Then
            unitI = 2
        ElseIf birim_ = "Ton" Then
            unitI = 3
        ElseIf birim_ = "Mililitre" Then
            unitI = 4
        ElseIf birim_ = "Litre" Then
            unitI = 5
        ElseIf birim_ = "Lt" Then
            unitI = 5
        ElseIf birim_ = "lt" Then
            unitI = 5
        ElseIf birim_ = "Metre" Then
            unitI = 6
        ElseIf birim_ = "Kilometre" Then
            unitI = 7
        ElseIf birim_ = "Porsiyon" Then
            unitI = 8
        Else
            MsgBox(urunadi_ + " Birim Hatalı !")
            unitI = 0
        End If

        ' With no queued items this builds and sends a single item. When saleItems already has a
        ' count, the queued batch is sent instead and the current item is not added to it.
        If saleItems.count = 0 Then
            Dim saleItem As New Inpos.InposEcrSaleItem()
            saleItem.name = urunadi_
            ' Taken as given. satistamamlamaislemleri passes the list price multiplied by 100, so
            ' 12.50 arrives as "1250" and is sent as 1250.
            saleItem.unitPrice = CDbl(bfiyat_) * 1
            ' Quantity is sent in thousandths, so a weighed 1.25 kg becomes 1250 and 3 pieces
            ' become 3000.
            saleItem.multiplier = CDbl(miktar_) * 1000
            saleItem.discountRate = "0"
            saleItem.discountAmount = "0"
            ' The department must be a number from 0 to 255. get_stkdepartman1 returns "0" when
            ' its lookup fails, which keeps this conversion from receiving an empty value.
            saleItem.section = CByte(departman_)
            saleItem.unit = unitI
            result = InposExt.AddSaleItem(timeout, saleItem, totals)
            If result = InposExtError.OK Then
                eklenenKalem = 1
            End If
        Else
            MsgBox(urunadi_ + vbCrLf + "DEP :" + departman_ + " HATALI !")

            result = InposExt.AddMultipleSaleItems(timeout, saleItems, totals)
            If result = InposExtError.OK Then
                eklenenKalem = saleItems.count
            End If

        End If
        ' Cleared after every attempt, whatever the result, so a failed batch is not resent with
        ' the next item.
        saleItems.count = 0
        If result = InposExtError.OK Then
            lblmarmsg.Text = "Satış kalem(ler)i eklendi."
            lblmarmsg.Text += Environment.NewLine
            ' The totals are what AddSaleItem or AddMultipleSaleItems wrote back into this
            ' structure, covering the whole receipt so far.
            lblmarmsg.Text += "Toplam: " & totals.totalAmount.ToString() & " KDV: " & totals.totalVat.ToString() & " Tahsilat Tutarı: " & totals.amountToPay.ToString() & " Kalem: " & totals.itemCount.ToString()
            lblmarmsg.Text += Environment.NewLine
            lblmarmsg.Text += eklenenKalem.ToString() + " kalem eklendi."
            KASAHATASI = False

        Else
            MsgBox(urunadi_ + vbCrLf + "DEP :" + departman_ + " HATALI !" + vbCrLf + "BIRIM " + unitI.ToString)
            lblmarmsg.Text = "Satış kalem(ler)i eklenemedi. Hata: " + CInt(result).ToString() + " (" + result.ToString() + ")" + Chr(10) + ErrorDetailString()


        End If

    End Sub


    ''' <summary>
    ''' Sets up the page and fonts for the information slip and prints it. PrintDocument1_PrintPage
    ''' does the drawing and reads the list chosen by GL_EKRANNO, so that field must be set before
    ''' this runs. Any exception, including a printer error, is swallowed.
    ''' </summary>
    Sub PrintSATFIS()
        Dim W As Integer = 0
        Try
            InvImage = Application.StartupPath & "\IMG\" & "mark_ant.jpg"
            ' The logo is optional. When the file is missing, the previous bitmap, if any, stays
            ' loaded and is drawn again.
            If System.IO.File.Exists(InvImage) Then
                If oInvImage IsNot Nothing Then oInvImage.Dispose()
                oInvImage = New Bitmap(InvImage)
                W = 10 + ((200 - oInvImage.Width) / 2)
                W = oInvImage.Height
            End If

            Dim icerik As Integer = 1
            With PrintDocument1.DefaultPageSettings
                ' Page height is 20 per content unit plus 750. With icerik fixed at 1 the slip is
                ' 540 wide by 770 high, in hundredths of an inch.
                Dim DESI As Double = (icerik * 20) + 750
                Dim boyut As New System.Drawing.Printing.PaperSize("Cust", 540, DESI)
                .Margins.Top = 2
                .Margins.Bottom = 2
                .PaperSize = boyut
            End With
            headfont = New Font("Courier New", 14, FontStyle.Bold)
            tableFont = New Font("Courier New", 10, FontStyle.Bold)
            altfont = New Font("Courier New", 8, FontStyle.Bold)
            senfont = New Font("Courier New", 7, FontStyle.Regular)
            titlefont = New Font("Courier New", 12, FontStyle.Bold)

            ' The first column is 120 wide and the second ends halfway across the printable width.
            ' With a 540 width and margins of 40 each, hesap is 460, X2 is 160 and X3 is 390.
            X1 = PrintDocument1.DefaultPageSettings.Margins.Left
            Dim hesap As Integer
            With PrintDocument1.DefaultPageSettings
                hesap = .PaperSize.Width - .Margins.Left - .Margins.Right
            End With
            X2 = X1 + 120

            X3 = X2 + (hesap * 0.5)
            W1 = X2 - X1

            W2 = X3 - X2
            W3 = hesap - X3

            ' Print raises PrintPage for each page before it returns. The list must therefore
            ' still hold the sale's rows here, which is why yenisatis_hazirla runs only
            ' afterwards.
            PrintDocument1.Print()

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Completes the sale on screen ekranno_. For each row it adds a JSON fragment, saves a detail
    ''' record and sends the line to the cash register. It then fills the slip header, adds the
    ''' payment and ends the sale on the device for standard sales, writes the JSON file and prints
    ''' the slip when their marker files exist, and finally clears the list.
    ''' </summary>
    Sub satistamamlamaislemleri(ByVal odemetip_ As String, ByVal islemid_ As String, ByVal fistop_ As String, ByVal ekranno_ As Integer)
        If ekranno_ = 1 Then Listvi = lv1
        If ekranno_ = 2 Then Listvi = lv2
        If ekranno_ = 3 Then Listvi = lv3
        ' Any screen number other than 1 to 3 completes list 1.
        If ekranno_ <> 1 And ekranno_ <> 2 And ekranno_ <> 3 Then Listvi = lv1
        tlli_mesaj.Text = "Satış - " & Trim(Str(ekranno_)) & " Kaydediliyor.."
        If Listvi.Items.Count = 0 Then
            MsgBox("Liste Boş !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        Dim ls As ListViewItem
        Dim sonbirim As String = "Adet"
        Dim sonmiktar As String = "0"
        Dim sonbfiyat As String = "0"
        HUekdeger = ""
        ' Each row's Id in the JSON is its index in the list, so ids run 0, 1, 2 and so on in list
        ' order.
        gelenid = 0
        For Each ls In Listvi.Items
            gelenid = ls.Index
            ' Multiplying by 1 turns the cell text into a Double and back into a string in the
            ' current culture. This normalises the number before the separators are swapped below.
            GEL_MIKTAR = ls.SubItems(3).Text * 1
            sonmiktar = ls.SubItems(3).Text * 1
            GEL_BFIYAT = ls.SubItems(5).Text * 1
            sonbfiyat = ls.SubItems(5).Text * 1
            GEL_STKAD = ls.SubItems(2).Text
            sonbirim = ls.SubItems(4).Text
            ' Swaps dot and comma through a placeholder. For example "1.234,50" becomes
            ' "1*234,50", then "1*234.50", then "1,234.50".
            GEL_BFIYAT = Replace(GEL_BFIYAT, ".", "*")
            GEL_BFIYAT = Replace(GEL_BFIYAT, ",", ".")
            GEL_BFIYAT = Replace(GEL_BFIYAT, "*", ",")
            GEL_MIKTAR = Replace(GEL_MIKTAR, ".", "*")
            GEL_MIKTAR = Replace(GEL_MIKTAR, ",", ".")
            GEL_MIKTAR = Replace(GEL_MIKTAR, "*", ",")
            ' Names are cut to 20 characters, the same limit the slip uses, and the cut name is
            ' what goes to both the JSON and the device.
            If Len(GEL_STKAD) > 20 Then GEL_STKAD = GEL_STKAD.Substring(0, 20)
            ' The department comes from the product group in column 9. It becomes the DeptId in
            ' the JSON and the section number on the device.
            GL_DEPARTMN = get_stkdepartman1(ls.SubItems(9).Text)

            HUekdeger = HUekdeger & "{'Id':" & gelenid & ",'Quantity':" & GEL_MIKTAR & ",'Price':" & GEL_BFIYAT & ",'Name':'" & GEL_STKAD.Replace("\", "\\").Replace("""", "\u0022").Replace("'", "\u0027") & "','DeptId':" & GL_DEPARTMN & ",'Status':1,'Adj':null},"
            ' Column order follows listeye_ekle: 0 stock code, 1 barcode, 2 name, 3 quantity, 4
            ' unit, 5 unit price, 6 line total, 7 VAT rate, 8 VAT amount, 9 group, 11 purchase
            ' price, 13 "S" or "I". The register and session labels are joined into one key.
            save_mrk_detdetay(islemid_, ls.SubItems(9).Text, ls.Text, ls.SubItems(2).Text, ls.SubItems(4).Text, ls.SubItems(3).Text, ls.SubItems(5).Text,
                              ls.SubItems(6).Text, "0", "0", ls.SubItems(11).Text, ls.SubItems(7).Text, ls.SubItems(8).Text, ls.SubItems(13).Text, lblvkasa.Text +
                               lblvrdid.Text, ls.SubItems(1).Text)

            If Len(MDI1.EcrSerialNoComboBox.Text) > 2 Then
                ' The price is multiplied by 100 here, so the device receives hundredths. The
                ' quantity is passed in whole units and scaled to thousandths inside.
                INPOS_SATISKALEMIEKLE(GEL_STKAD, CDbl(sonbfiyat) * 100, GL_DEPARTMN, sonbirim, sonmiktar)
                ' A short pause between consecutive device sends.
                Threading.Thread.Sleep(50)
            End If

        Next

        GL_FISCHAD = "Prk.C/H"
        GL_FISTARIH = Now.ToString()
        GL_FISBELGENO = islemid_

        GL_KARTNO = "CARD:0000" & " / " & odemetip_
        GL_FISTUTAR = fistop_ & " TL."
        ' Payment and the end of the sale go to the device only for a standard sale. For a return
        ' the items have already been sent above, but no payment or end command follows.
        If cmbtur.SelectedIndex = 0 Then
            If Len(MDI1.EcrSerialNoComboBox.Text) > 2 Then INPOS_ODEMEEKLE(fistop_, odemetip_)
        End If

        ' Needs HUekdeger filled by the loop above, so it must stay after the loop. Only the first
        ' letter of the payment code is passed.
        If System.IO.File.Exists("C:\Norda\IXVOZA\NORDA\json.txt") Then
            jsonsatiryaz(odemetip_.Substring(0, 1), fistop_, islemid_)
        End If
        If System.IO.File.Exists("C:\Norda\IXVOZA\NORDA\prkfis.txt") Then
            ' The slip lists this sale's list, whichever tab is shown now.
            GL_EKRANNO = Trim(Str(ekranno_))
            PrintSATFIS()
        End If

        ' Clears the list and resets the screen. It comes after printing because the slip reads
        ' the same list.
        yenisatis_hazirla(ekranno_)
        tlli_mesaj.Text = "Satış - " & Trim(Str(ekranno_)) & " Kaydedildi.."

    End Sub

    ''' <summary>
    ''' Adds one payment for the whole amount and then ends the sale. The amount is sent in
    ''' hundredths, so 12.5 goes out as 1250. Fixed two-second pauses surround the payment so the
    ''' device can settle before the next command.
    ''' </summary>
    Public Sub INPOS_ODEMEEKLE(ByVal odemetutari_ As String, ByVal odetip_ As String)
        If Len(MDI1.EcrSerialNoComboBox.Text) < 2 Then Return
        Threading.Thread.Sleep(2000)
        Dim paymentType As Integer
        ' Short codes and labels are matched exactly. Any code not listed leaves paymentType at
        ' its default of 0.
        If odetip_ = "NAKIT" Then
            paymentType = Inpos.PaymentType.CASH
        ElseIf odetip_ = "NKT" Then
            paymentType = Inpos.PaymentType.CASH
        ElseIf odetip_ = "Nakit" Then
            paymentType = Inpos.PaymentType.CASH
        ElseIf odetip_ = "KKT" Then
            paymentType = Inpos.PaymentType.CARD
        ElseIf odetip_ = "Kredi Kartı" Then
            paymentType = Inpos.PaymentType.CARD
        ElseIf odetip_ = "C/H Veresiye" Then
            paymentType = Inpos.PaymentType.CUSTOMER_ACCOUNT
        ElseIf odetip_ = "CVR" Then
            paymentType = Inpos.PaymentType.CUSTOMER_ACCOUNT
        ElseIf odetip_ = "PVR" Then
            paymentType = Inpos.PaymentType.CUSTOMER_ACCOUNT
        ElseIf odetip_ = "GVR" Then
            paymentType = Inpos.PaymentType.CUSTOMER_ACCOUNT
        ElseIf odetip_ = "KRD" Then
            paymentType = Inpos.PaymentType.COUPON
        End If

        Dim result As InposExtError = InposExt.AddPayment(paymentType, CDbl(odemetutari_) * 100)
        If result = InposExtError.OK Then
            lblmarmsg.Text = "Ödeme bilgisi gönderildi."
        Else
            lblmarmsg.Text = "Ödeme bilgisi gönderme başarısız. Hata: " + CInt(result).ToString() + " (" + result.ToString() + ")" + Chr(10) + ErrorDetailString()
        End If
        Application.DoEvents()
        Threading.Thread.Sleep(2000)
        Application.DoEvents()
        ' SaleType only reads the current sale type into a local variable. EndSale is given the
        ' payment type, not this value.
        Dim saleType As Inpos.InposSaleType = InposSaleType.NORMAL
        InposExt.SaleType(timeout, saleType)
        result = InposExt.EndSale(paymentType)
        If result = InposExtError.OK Then
            lblmarmsg.Text = "Satış sonlandırma komutu gönderildi."
        Else
            lblmarmsg.Text = "Satış sonlandırma komutu gönderilemedi. Hata: " + CInt(result).ToString() + " (" + result.ToString() + ")" + Chr(10) + ErrorDetailString()
        End If
    End Sub

    ''' <summary>
    ''' Returns the department stored for a product group, or "0" when the query throws. A group
    ''' with no row also throws, because Read is not checked and reading a column without a current
    ''' row raises an error.
    ''' </summary>
    Function get_stkdepartman1(ByVal grp_ As String) As String
        Try

            ' The connection string is taken again from the main window on every call, so a change
            ' there applies to the next lookup.
            DBget.ConnectionString = MDI1.lblstrCN.Text
            CmdSQLGet.Connection = DBget
            DBget.Open()
            CmdSQLGet.CommandText = "Select departman from tbl_emtgrp where emt_grp = @emt_grp"
            CmdSQLGet.Parameters.Clear()
            CmdSQLGet.Parameters.AddWithValue("@emt_grp", grp_)

            ReadSQLget = CmdSQLGet.ExecuteReader

            ReadSQLget.Read()
            Dim RSTR As String = ReadSQLget("departman").ToString

            DBget.Close()
            Return RSTR
        Catch ex As Exception
            DBget.Close()

            Return "0"
        End Try
    End Function

    ''' <summary>
    ''' Writes the sale's fiscal items and payment to a JSON text file named after the sale number.
    ''' The payment-code letter picks the layout: "K" has an empty payments list and a file name
    ''' carrying the amount, "N" is payment type 0, "I" writes nothing, and any other letter is
    ''' payment type 1 with index 1.
    ''' </summary>
    Sub jsonsatiryaz(ByVal ODEME_TIP As String, ByVal TPL_RAKAM As String, ByVal VR_SATISNO As String)
        ' The amount in thousandths, fixed to seven digits. 12.5 becomes 12500 and is padded to
        ' "0012500". 12345.678 becomes 12345678 and is cut to "1234567".
        GLJ_RAKAM = CDbl(TPL_RAKAM) * 1000
        If Len(GLJ_RAKAM) > 7 Then GLJ_RAKAM = GLJ_RAKAM.Substring(0, 7) Else If Len(GLJ_RAKAM) < 7 Then GLJ_RAKAM = StrDup(7 - Len(GLJ_RAKAM), "0") & GLJ_RAKAM
        TPL_RAKAM = Replace(TPL_RAKAM, ".", "*")
        TPL_RAKAM = Replace(TPL_RAKAM, ",", ".")
        TPL_RAKAM = Replace(TPL_RAKAM, "*", ",")

        json = "{'FiscalItems':["
        Dim objWriter As System.IO.StreamWriter = Nothing
        ' The trailing comma on the last fragment stays in the array.
        json = json & HUekdeger & "],"


        ODEME_TIP = ODEME_TIP.Substring(0, 1)

        If ODEME_TIP = "K" Then
            GJ_ODETYPE = "2"
            GJ_INDEKS = "0"
            Payments = " 'Payments': " & "[" & " ],"
            GJ_ADJUST = " 'Adjustments': " & "[" & " ],"
            json = json & Payments
            json = json & GJ_ADJUST
            json = json & " 'EndOfReceipts': [{'CloseReceiptFlag': false,'BarcodeFlag': false,'Barcode': null}" & "]" & "}"
            json = json.Replace("'", Chr(34))
            ' The file is deleted first, so opening it in append mode then starts an empty file.
            ' Delete does not fail when the file is missing.
            System.IO.File.Delete("c:\norda\K" & GLJ_RAKAM & "JSONSaleDoc_" & VR_SATISNO & ".txt")

            objWriter = My.Computer.FileSystem.OpenTextFileWriter("c:\norda\K" & GLJ_RAKAM & "JSONSaleDoc_" & VR_SATISNO & ".txt", True)


        ElseIf ODEME_TIP = "N" Then
            GJ_ODETYPE = "0"
            GJ_INDEKS = "0"
            Payments = " 'Payments': [{'Type': " & GJ_ODETYPE & ",'Index': " & GJ_INDEKS & ",'PaidTotal': " & TPL_RAKAM & "}" & "]" & ","
            json = json & Payments
            json = json & " 'EndOfReceipts': [{'CloseReceiptFlag': false,'BarcodeFlag': false,'Barcode': null}" & "]" & "}"
            json = json.Replace("'", Chr(34))
            System.IO.File.Delete("c:\norda\JSONSaleDoc_" & VR_SATISNO & ".txt")

            objWriter = My.Computer.FileSystem.OpenTextFileWriter("c:\norda\JSONSaleDoc_" & VR_SATISNO & ".txt", True)
        ElseIf ODEME_TIP = "I" Then
            GJ_ODETYPE = "0"
            GJ_INDEKS = "0"
        Else
            GJ_ODETYPE = "1"
            GJ_INDEKS = "1"
            Payments = " 'Payments': [{'Type': " & GJ_ODETYPE & ",'Index': " & GJ_INDEKS & ",'PaidTotal': " & TPL_RAKAM & "}" & "]" & ","
            json = json & Payments
            json = json & " 'EndOfReceipts': [{'CloseReceiptFlag': false,'BarcodeFlag': false,'Barcode': null}" & "]" & "}"
            json = json.Replace("'", Chr(34))
            System.IO.File.Delete("c:\norda\JSONSaleDoc_" & VR_SATISNO & ".txt")

            objWriter = My.Computer.FileSystem.OpenTextFileWriter("c:\norda\JSONSaleDoc_" & VR_SATISNO & ".txt", True)

        End If
        If ODEME_TIP <> "I" Then
            objWriter.WriteLine(json)
            objWriter.Close()
        End If

    End Sub

    ''' <summary>
    ''' Empties the list of the finished screen and gives its tab the empty-list icon. The total
    ''' label and sale type are reset only when that screen's tab is the one shown, since lbltutar
    ''' always reflects the visible tab.
    ''' </summary>
    Sub yenisatis_hazirla(ByVal ekranno_ As Integer)
        ' A screen number outside 1 to 3 leaves Listvi as it was, and that list is the one
        ' cleared.
        If ekranno_ = 1 Then Listvi = lv1
        If ekranno_ = 2 Then Listvi = lv2
        If ekranno_ = 3 Then Listvi = lv3
        Listvi.Items.Clear()
        If ekranno_ = 1 Then TabControl1.TabPages(0).ImageIndex = 3
        If ekranno_ = 2 Then TabControl1.TabPages(1).ImageIndex = 4
        If ekranno_ = 3 Then TabControl1.TabPages(2).ImageIndex = 5

        If TabControl1.SelectedIndex + 1 = ekranno_ Then
            lbltutar.Text = "0"
            cmbtur.Enabled = True
            cmbtur.SelectedIndex = 0
        End If
        Try
            txtbarkod.Focus()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Draws the slip: logo, title box, header fields, a column heading, one line per row of the
    ''' list chosen by GL_EKRANNO, then footer notes. All positions are fixed pixel offsets from the
    ''' top margin, apart from the rows, which are placed from an absolute 166.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Y = PrintDocument1.DefaultPageSettings.Margins.Top
        X1 = PrintDocument1.DefaultPageSettings.Margins.Left
        If oInvImage IsNot Nothing Then e.Graphics.DrawImage(oInvImage, 0, 8)
        e.Graphics.DrawString("Norda IXVOZA", altfont, Brushes.Black, 222, 0)
        With PrintDocument1.DefaultPageSettings
            e.Graphics.DrawLine(Pens.Black, 0, Y + 8, 290, Y + 8)
        End With
        e.Graphics.DrawString("PERAKENDE SATIS", headfont, Brushes.Black, 124, Y + 18)
        With PrintDocument1.DefaultPageSettings
            e.Graphics.DrawLine(Pens.Black, 0, Y + 52, 290, Y + 52)
        End With
        With PrintDocument1.DefaultPageSettings
            e.Graphics.DrawLine(Pens.Black, 120, Y + 8, 120, Y + 52)
        End With
        e.Graphics.DrawString(GL_FISCHAD, titlefont, Brushes.Black, 4, Y + 60)
        e.Graphics.DrawString(GL_FISTARIH, tableFont, Brushes.Black, 4, Y + 77)
        e.Graphics.DrawString(GL_FISBELGENO, tableFont, Brushes.Black, 4, Y + 92)
        e.Graphics.DrawString(GL_KARTNO, tableFont, Brushes.Black, 4, Y + 107)
        e.Graphics.DrawString(GL_FISTUTAR, titlefont, Brushes.Black, 4, Y + 124)
        Y = PrintDocument1.DefaultPageSettings.Margins.Top + 136
        With PrintDocument1.DefaultPageSettings
            e.Graphics.DrawLine(Pens.Black, 0, Y + 12, .PaperSize.Width - .Margins.Right, Y + 12)
        End With
        e.Graphics.DrawString("Ürün Bilgisi    Miktar  B.Fyt    Tutar", altfont, Brushes.Black, 2, Y + 13)
        With PrintDocument1.DefaultPageSettings
            e.Graphics.DrawLine(Pens.Black, 0, Y + 28, .PaperSize.Width - .Margins.Right, Y + 28)
        End With
        ' Rows start at 166 regardless of the top margin. The heading rule above it was drawn at
        ' the margin plus 164, so a 2 margin lines them up.
        Y = 136 + 30
        ' GL_EKRANNO chooses the list, and anything other than "1" to "3" prints list 1. The
        ' caller sets it to the completed screen just before printing.
        If GL_EKRANNO = "1" Then Listvi = lv1
        If GL_EKRANNO = "2" Then Listvi = lv2
        If GL_EKRANNO = "3" Then Listvi = lv3
        If GL_EKRANNO <> "1" And GL_EKRANNO <> "2" And GL_EKRANNO <> "3" Then Listvi = lv1
        Dim ls As ListViewItem
        For Each ls In Listvi.Items
            satstokad_ = Listvi.Items(ls.Index).SubItems(2).Text
            If Len(satstokad_) > 20 Then satstokad_ = satstokad_.Substring(0, 20)
            STR_STMIKTAR = Listvi.Items(ls.Index).SubItems(3).Text
            satstokbf_ = Listvi.Items(ls.Index).SubItems(5).Text
            satstoktutar_ = Listvi.Items(ls.Index).SubItems(6).Text
            e.Graphics.DrawString(satstokad_, altfont, Brushes.Black, 2, Y)
            e.Graphics.DrawString(STR_STMIKTAR, altfont, Brushes.Black, 150, Y)
            e.Graphics.DrawString(satstokbf_, altfont, Brushes.Black, 180, Y)
            e.Graphics.DrawString(satstoktutar_, altfont, Brushes.Black, 230, Y)
            ' Rows are 16 apart, so with 166 as the start a five-row sale ends at 246, and the
            ' footer notes follow 30, 50 and 100 below that.
            Y = Y + 16
        Next
        With PrintDocument1.DefaultPageSettings
            e.Graphics.DrawLine(Pens.Black, 0, Y, .PaperSize.Width - .Margins.Right, Y)
        End With
        e.Graphics.DrawString("*Mali Değeri Yoktur.", altfont, Brushes.Black, 0, Y + 30)
        e.Graphics.DrawString("*Perakende Satış Bilgi Fişi", altfont, Brushes.Black, 0, Y + 50)
        e.Graphics.DrawString("**", altfont, Brushes.Black, 0, Y + 100)
    End Sub

    ''' <summary>
    ''' Stores the register, cashier and session shown on this screen. lblvkasa followed by lblvrdid
    ''' forms the key under which sale lines are saved and totalled.
    ''' </summary>
    Public Sub belirle(ByVal vrdidsi_ As String, ByVal prskod_ As String, ByVal prsad_ As String, ByVal kasa_ As String)
        lblvkasa.Text = kasa_
        lblvpersonel.Text = prsad_
        lblvrdid.Text = vrdidsi_
        lblprskod.Text = prskod_
        Try
            cmbtur.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmbtur_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbtur.KeyPress
        ' Enter in the sale-type box moves focus to the barcode box and is not passed on as a
        ' keystroke.
        If e.KeyChar = vbCr Then
            e.Handled = True
            txtbarkod.Focus()

        End If
    End Sub

    Private Sub txtbarkod_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtbarkod.KeyDown
        ' F4 opens the product chooser in the same mode as the search button.
        If e.KeyCode = Keys.F4 Then
            frm_secstok.Show()
            frm_secstok.belirle("MRKS")
        End If
    End Sub

    Private Sub txtbarkod_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtbarkod.KeyPress
        ' Enter with text looks the barcode up. A found product goes straight into the list unless
        ' its price is editable, in which case the price box gets focus first. Enter on an empty
        ' box opens the checkout form for the active tab when its list has rows.
        If e.KeyChar = vbCr Then
            e.Handled = True
            txtbarkod.Text = Trim(txtbarkod.Text)
            If txtbarkod.Text <> "" Then
                barkodanalizi()
                If urunbulundu = True Then
                    If txtbfiyat.Enabled = True Then
                        txtbfiyat.Focus()
                    Else
                        listeye_ekle()
                    End If
                End If
            Else
                If txtbarkod.Text = "" Then
                    If TabControl1.SelectedIndex = 0 Then
                        Listson = lv1
                        GL_EKRANNO = "1"
                    ElseIf TabControl1.SelectedIndex = 1 Then
                        Listson = lv2
                        GL_EKRANNO = "2"
                    ElseIf TabControl1.SelectedIndex = 2 Then
                        Listson = lv3
                        GL_EKRANNO = "3"
                    Else
                        Listson = lv1
                        GL_EKRANNO = "1"
                    End If
                    If Listson.Items.Count > 0 Then
                        frm_mavarsatson.Show()
                        frm_mavarsatson.belirle(lbltutar.Text, lblvkasa.Text, lblprskod.Text, lblvpersonel.Text, lblvrdid.Text, cmbtur.Text, GL_EKRANNO)

                    End If
                End If
            End If
        ElseIf e.KeyChar = vbLf Then
            ' A line-feed key character opens the checkout form for the active tab, like Enter on
            ' an empty box, and then also calls durumnakit on it.
            If TabControl1.SelectedIndex = 0 Then
                Listson = lv1
                GL_EKRANNO = "1"
            ElseIf TabControl1.SelectedIndex = 1 Then
                Listson = lv2
                GL_EKRANNO = "2"
            ElseIf TabControl1.SelectedIndex = 2 Then
                Listson = lv3
                GL_EKRANNO = "3"
            Else
                Listson = lv1
                GL_EKRANNO = "1"
            End If
            If Listson.Items.Count > 0 Then

                frm_mavarsatson.Show()
                frm_mavarsatson.belirle(lbltutar.Text, lblvkasa.Text, lblprskod.Text, lblvpersonel.Text, lblvrdid.Text, cmbtur.Text, GL_EKRANNO)
                frm_mavarsatson.durumnakit()
            End If


        End If
    End Sub

    Private Sub btnekle_Click(sender As System.Object, e As System.EventArgs) Handles btnekle.Click
        listeye_ekle()
    End Sub

    ''' <summary>
    ''' "X5" gives "5" as the quantity for the next row. When rakamkontrol reports 0, the quantity
    ''' falls back to "1".
    ''' </summary>
    Public Sub okutuldu_miktar()
        okumiktar = Microsoft.VisualBasic.Right(txtbarkod.Text, Len(txtbarkod.Text) - 1)
        mm = rakamkontrol(okumiktar, False)
        If mm = 0 Then okumiktar = "1"
        lblmiktar.Text = okumiktar
        txtbarkod.Text = ""
        Try
            txtbarkod.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads the barcode box for the active tab. "X5" only sets the quantity for the next line. A
    ''' code of at least 12 characters that starts with "28" is a scale label. Anything else is
    ''' looked up as a plain barcode.
    ''' </summary>
    Public Sub barkodanalizi()
        ' The active tab decides which list and screen number the later steps use.
        If TabControl1.SelectedIndex = 0 Then
            Listson = lv1
            GL_EKRANNO = "1"
        ElseIf TabControl1.SelectedIndex = 1 Then
            Listson = lv2
            GL_EKRANNO = "2"
        ElseIf TabControl1.SelectedIndex = 2 Then
            Listson = lv3
            GL_EKRANNO = "3"
        Else
            Listson = lv1
            GL_EKRANNO = "1"
        End If
        ' Empty text with an empty list ends here. Empty text with rows in the list goes on to a
        ' lookup of an empty barcode.
        If txtbarkod.Text = "" Then
            If Listson.Items.Count = 0 Then
                Exit Sub
            End If
        End If
        ' A single "X" is not taken as a quantity, because at least one character must follow it.
        If Len(txtbarkod.Text) > 1 Then
            If txtbarkod.Text.Substring(0, 1) = "X" Or txtbarkod.Text.Substring(0, 1) = "x" Then
                okutuldu_miktar()
                Exit Sub
            End If
        End If
        If Len(txtbarkod.Text) > 8 Then
            ' A code of at least 12 characters that starts with "28" is split into a 7-character
            ' product code and a 5-character weight in grams. For "2812345012504" the product is
            ' "2812345" and the quantity is 1250 / 1000 = 1.25.
            If txtbarkod.Text.Substring(0, 2) = "28" AndAlso Len(txtbarkod.Text) >= 12 Then
                wstkkod = txtbarkod.Text.Substring(0, 7)
                wkilo = txtbarkod.Text.Substring(7, 5)
                lblmiktar.Text = ((wkilo * 1) / 1000)
                urun_aramasi(wstkkod, "Kg")
                Exit Sub
            End If
        End If

        'SATISI YAPILAN BARKODA GORE URUN ARAMASI YAPILIR. 

        urun_aramasi(txtbarkod.Text, "Adet")
        ' A failed lookup sets lblstokkod to "0", whose length is below 2, so this catches both
        ' missing and unsellable products.
        If Len(lblstokkod.Text) < 2 Then
            MsgBox("Ürün bulunamadı !-2", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            urunbulundu = False
            txtbfiyat.Enabled = False
        Else
            ' Shows how much of this product has already been sold in this session.
            If urunbulundu = True Then ESATlisteye_ekle()
        End If

    End Sub
    ''' <summary>
    ''' Adds a line to lvbil with the product's code, name and the quantity already saved for it
    ''' under this register and session key. A failed query or a non-numeric sum counts as 0.
    ''' </summary>
    Sub ESATlisteye_ekle()
        Try
            cmd3 = New SqlClient.SqlCommand("Select sum(detmiktar) as satmik From tbl_mrkdetdet where mvrksaid = @mvrksaid and detkod = @detkod", conS)
            cmd3.Parameters.AddWithValue("@mvrksaid", lblvkasa.Text & lblvrdid.Text)
            cmd3.Parameters.AddWithValue("@detkod", lblstokkod.Text)
            dread3S = cmd3.ExecuteReader
            dread3S.Read()
            pgelmiktar = dread3S("satmik").ToString
            dread3S.Close()
            cmd3.Dispose()
        Catch ex As Exception
            dread3S.Close()
            cmd3.Dispose()
            pgelmiktar = "0"
        End Try
        mm = rakamkontrol(pgelmiktar, False)

        If mm = 0 Then pgelmiktar = "0"

        ' The list is emptied once it has more than 14 lines, so it never shows more than 15.
        If lvbil.Items.Count > 14 Then lvbil.Items.Clear()
        lvbil.Items.Add(lblstokkod.Text)
        lvbil.Items(lvbil.Items.Count - 1).SubItems.Add(lblstokad.Text)
        lvbil.Items(lvbil.Items.Count - 1).SubItems.Add(paraformat((CDbl(pgelmiktar) * 1), "2"))
        Try
            lvbil.Items(lvbil.Items.Count - 1).EnsureVisible()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Adds the product being entered as a row in the active tab's list, with its line total and
    ''' the VAT share contained in it. It then resets the entry fields and refreshes the totals. The
    ''' icon marks standard sales with 4 and returns with 5.
    ''' </summary>
    Public Sub listeye_ekle()
        If cmbtur.SelectedIndex = 0 Then intresim = 4 Else intresim = 5
        ' Line total is quantity times unit price. For example 1.25 kg at 40 gives 50.
        satirtutar = lblmiktar.Text * txtbfiyat.Text
        satirkdvsi = "0"
        If lblst_kdvyuzde.Text * 1 = 0 Then satirkdvsi = "0"
        ' Prices include VAT, so the net amount is total × 100 / (100 + rate) and the VAT is the
        ' difference. At 20 %, a 120 total gives 100 net and 20 VAT. A rate not listed here leaves
        ' the VAT at "0".
        If lblst_kdvyuzde.Text * 1 = 18 Then
            kdvsiztutar = (100 * satirtutar / 118) : satirkdvsi = (satirtutar * 1) - (kdvsiztutar * 1)
        ElseIf lblst_kdvyuzde.Text * 1 = 20 Then
            kdvsiztutar = (100 * satirtutar / 120) : satirkdvsi = (satirtutar * 1) - (kdvsiztutar * 1)
        ElseIf lblst_kdvyuzde.Text * 1 = 1 Then
            kdvsiztutar = (100 * satirtutar / 101) : satirkdvsi = (satirtutar * 1) - (kdvsiztutar * 1)
        ElseIf lblst_kdvyuzde.Text * 1 = 8 Then
            kdvsiztutar = (100 * satirtutar / 108) : satirkdvsi = (satirtutar * 1) - (kdvsiztutar * 1)
        ElseIf lblst_kdvyuzde.Text * 1 = 10 Then
            kdvsiztutar = (100 * satirtutar / 110) : satirkdvsi = (satirtutar * 1) - (kdvsiztutar * 1)
        End If

        If TabControl1.SelectedIndex = 0 Then
            Listson = lv1
            GL_EKRANNO = "1"
        ElseIf TabControl1.SelectedIndex = 1 Then
            Listson = lv2
            GL_EKRANNO = "2"
        ElseIf TabControl1.SelectedIndex = 2 Then
            Listson = lv3
            GL_EKRANNO = "3"
        Else
            Listson = lv1
            GL_EKRANNO = "1"
        End If
        ' Column layout from here on: barcode, name, quantity, unit, unit price, formatted line
        ' total, VAT rate, VAT amount, group, "0", purchase price, "1", and "S" for a standard
        ' sale or "I" for a return.
        Listson.Items.Add(lblstokkod.Text, intresim)
        Listson.Items(Listson.Items.Count - 1).SubItems.Add(txtbarkod.Text)
        Listson.Items(Listson.Items.Count - 1).SubItems.Add(lblstokad.Text)
        Listson.Items(Listson.Items.Count - 1).SubItems.Add(lblmiktar.Text)
        Listson.Items(Listson.Items.Count - 1).SubItems.Add(lblbirim.Text)
        Listson.Items(Listson.Items.Count - 1).SubItems.Add(txtbfiyat.Text)
        Listson.Items(Listson.Items.Count - 1).SubItems.Add(paraformat(satirtutar, "2", True))
        Listson.Items(Listson.Items.Count - 1).SubItems.Add(lblst_kdvyuzde.Text)
        Listson.Items(Listson.Items.Count - 1).SubItems.Add(satirkdvsi)
        Listson.Items(Listson.Items.Count - 1).SubItems.Add(lblstgrup.Text)
        Listson.Items(Listson.Items.Count - 1).SubItems.Add("0")
        Listson.Items(Listson.Items.Count - 1).SubItems.Add(lblstguncelal.Text)
        Listson.Items(Listson.Items.Count - 1).SubItems.Add("1")
        If cmbtur.Text.Substring(0, 1) = "S" Then Listson.Items(Listson.Items.Count - 1).SubItems.Add("S") Else If cmbtur.Text.Substring(0, 1) = "İ" Then Listson.Items(Listson.Items.Count - 1).SubItems.Add("I")
        ' Locking the sale type keeps one list from mixing sales and returns. yenisatis_hazirla
        ' unlocks it once the list is completed.
        cmbtur.Enabled = False
        satirsifirla()
        listehesapla(GL_EKRANNO)
    End Sub

    ''' <summary>
    ''' Totals one screen's list into lbltutar and sets that tab's icon: 0 to 2 when it has rows, 3
    ''' to 5 when empty. A screen number outside "1" to "3" totals list 1.
    ''' </summary>
    Public Sub listehesapla(ByVal ekrann_ As String)

        If ekrann_ = "1" Then Lvhesap = lv1
        If ekrann_ = "2" Then Lvhesap = lv2
        If ekrann_ = "3" Then Lvhesap = lv3
        If ekrann_ <> "1" And ekrann_ <> "2" And ekrann_ <> "3" Then Lvhesap = lv1
        If Lvhesap.Items.Count = 0 Then
            lbltutar.Text = "0"
            If ekrann_ = "1" Then TabControl1.TabPages(0).ImageIndex = 3
            If ekrann_ = "2" Then TabControl1.TabPages(1).ImageIndex = 4
            If ekrann_ = "3" Then TabControl1.TabPages(2).ImageIndex = 5
        Else
            If ekrann_ = "1" Then TabControl1.TabPages(0).ImageIndex = 0
            If ekrann_ = "2" Then TabControl1.TabPages(1).ImageIndex = 1
            If ekrann_ = "3" Then TabControl1.TabPages(2).ImageIndex = 2

            listekdv = "0" : listeurun = "0" : listeara = "0"
            Dim i As Integer
            For i = 0 To Lvhesap.Items.Count - 1
                ' Sums column 6 for the amount, column 3 for the quantities and column 8 for the
                ' VAT. Only the amount is displayed.
                listeara = (listeara * 1) + (Lvhesap.Items(i).SubItems(6).Text * 1)
                listeurun = (listeurun * 1) + (Lvhesap.Items(i).SubItems(3).Text * 1)
                listekdv = (listekdv * 1) + (Lvhesap.Items(i).SubItems(8).Text * 1)
            Next
            lbltutar.Text = paraformat(listeara, "2", True)
        End If
    End Sub

    ''' <summary>
    ''' Looks up a sellable product (mrksat = 1) by barcode and copies its fields into the entry
    ''' labels. Any failure, including no matching row, resets the product fields and leaves
    ''' urunbulundu False. A weighed lookup forces the unit label to "Kg" whatever the table says.
    ''' </summary>
    Public Sub urun_aramasi(ByVal BARKOD_ As String, ByVal birim_ As String)
        urunbulundu = False
        Try
            cmd2S = New SqlClient.SqlCommand("Select * From tbl_emtstk where barkod = @barkod and mrksat =1", conS)
            cmd2S.Parameters.AddWithValue("@barkod", BARKOD_)
            dread2S = cmd2S.ExecuteReader
            dread2S.Read()
            lblstokkod.Text = dread2S("stk_kod").ToString
            lblstokad.Text = dread2S("stk_ad").ToString
            txtbfiyat.Text = paraformat(dread2S("satisfiyat1").ToString, "2", True)
            lblstguncelal.Text = dread2S("alisfiyat").ToString
            okuad = dread2S("stk_ad").ToString
            If Len(okuad) > 16 Then okuad = okuad.Substring(0, 16)
            ' The price box can be edited only when the product's brmfdeg flag reads "True". The
            ' barcode path uses this to decide whether to wait for a price.
            If dread2S("brmfdeg").ToString = "True" Then
                txtbfiyat.Enabled = True
            Else
                txtbfiyat.Enabled = False
            End If
            lblstgrpint.Text = dread2S("grpint").ToString
            lblbirim.Text = dread2S("birim").ToString
            lblstgrup.Text = dread2S("emt_grp").ToString
            ' Multiplying by 1 turns the stored rate into a number, so "20" or "20.00" are both
            ' shown as a plain number that listeye_ekle can compare with its rate list.
            lblst_kdvyuzde.Text = dread2S("satkdv").ToString * 1
            tlli_mesaj.Text = "Ürün Bulundu. (" + lblstgrup.Text + " / " + okuad + " ) Vitrin Miktar : " & paraformat(dread2S("vitrinmiktar").ToString * 1, "2")

            dread2S.Close()
            cmd2S.Dispose()
            If birim_ = "Kg" Then lblbirim.Text = "Kg"
            urunbulundu = True

        Catch
            ' Reading a column after Read finds no row throws, so a barcode that is not found
            ' always ends up here.
            urunbulundu = False
            lblstokkod.Text = "0"
            txtbfiyat.Text = "0"
            lblstokad.Text = "Ürün Bulunamadı !"

            dread2S.Close()
            cmd2S.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Clears the entry fields for the next product. The quantity returns to 1, so a quantity set
    ''' with "X" applies to one row only.
    ''' </summary>
    Public Sub satirsifirla()
        urunbulundu = False
        lblstokkod.Text = "0"
        txtbfiyat.Text = ""
        lblst_kdvyuzde.Text = "0"
        lblsatirtutar.Text = "0"
        lblbirim.Text = ""
        lblmiktar.Text = "1"
        lblsatirtutar.Text = ""
        lblstgrpint.Text = ""
        lblstgrup.Text = ""
        txtbarkod.Text = ""
        lblstokad.Text = ""
    End Sub

    ''' <summary>
    ''' Sets mm to 1 when the chosen list has a selected row, otherwise to 0, because reading the
    ''' first selected item of an empty selection throws.
    ''' </summary>
    Public Sub satirsecildimi(ByVal ekranno_ As String)
        If ekranno_ = "1" Then Listson = lv1
        If ekranno_ = "2" Then Listson = lv2
        If ekranno_ = "3" Then Listson = lv3
        If ekranno_ <> "1" And ekranno_ <> "2" And ekranno_ <> "3" Then Listson = lv1
        Try
            kk = Listson.SelectedItems(0).Text
            mm = 1
        Catch
            mm = 0
        End Try
    End Sub

    Private Sub txtbarkod_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtbarkod.TextChanged

    End Sub

    Private Sub lv1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub btnbul_Click(sender As System.Object, e As System.EventArgs) Handles btnbul.Click
        frm_secstok.Show()
        frm_secstok.belirle("MRKS")
    End Sub

    ''' <summary>
    ''' Opens the product chooser in the "MRKT" mode, while the search button and F4 use "MRKS".
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        frm_secstok.Show()
        frm_secstok.belirle("MRKT")
    End Sub

    ''' <summary>
    ''' Opens the checkout form for the active tab's list, or shows a message when the list is
    ''' empty.
    ''' </summary>
    Private Sub btnsatisbitir_Click(sender As System.Object, e As System.EventArgs) Handles btnsatisbitir.Click
        If TabControl1.SelectedIndex = 0 Then
            Listson = lv1
            GL_EKRANNO = "1"
        ElseIf TabControl1.SelectedIndex = 1 Then
            Listson = lv2
            GL_EKRANNO = "2"
        ElseIf TabControl1.SelectedIndex = 2 Then
            Listson = lv3
            GL_EKRANNO = "3"
        Else
            Listson = lv1
            GL_EKRANNO = "1"
        End If


        If Listson.Items.Count = 0 Then
            MsgBox("Liste Boş !", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        frm_mavarsatson.Show()
        frm_mavarsatson.belirle(lbltutar.Text, lblvkasa.Text, lblprskod.Text, lblvpersonel.Text, lblvrdid.Text, cmbtur.Text, GL_EKRANNO)

    End Sub

    Private Sub txtbfiyat_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtbfiyat.KeyPress
        If e.KeyChar = vbCr Then
            e.Handled = True
            ' Enter adds the row only when a product code is loaded, that is one longer than a
            ' single character.
            If Len(lblstokkod.Text) > 1 Then
                listeye_ekle()
                satirsifirla()
                Try
                    txtbarkod.Focus()
                Catch ex As Exception
                End Try
            End If
        End If

        ' Besides the Enter handled above, only digits, backspace and the comma (character 44)
        ' reach the price box. Every other key is swallowed.
        If Char.IsDigit(e.KeyChar) = False Then
            If e.KeyChar <> Microsoft.VisualBasic.Chr(Keys.Back) Then
                If e.KeyChar <> Microsoft.VisualBasic.Chr(44) Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub txtbfiyat_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtbfiyat.TextChanged

    End Sub

    ''' <summary>
    ''' Double-clicking a row of list 2 asks for confirmation, records the removed name, quantity
    ''' and unit through xmesaj, removes the row and refreshes that screen's total.
    ''' </summary>
    Private Sub lv2_DoubleClick(sender As Object, e As System.EventArgs) Handles lv2.DoubleClick
        If lv2.Items.Count = 0 Then Exit Sub
        mm = 0
        satirsecildimi("2")
        If mm = 0 Then Exit Sub
        ans = MsgBox(lv2.SelectedItems(0).SubItems(2).Text & " Listeden Kaldırılsın mı ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
        If ans = vbNo Then Exit Sub
        xmesaj("MPLK", lv2.SelectedItems(0).SubItems(2).Text & "--" & lv2.SelectedItems(0).SubItems(3).Text & "--" & lv2.SelectedItems(0).SubItems(4).Text, False)

        lv2.Items.Remove(lv2.SelectedItems(0))
        listehesapla("2")
        Try
            txtbarkod.Focus()
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Same removal flow as list 2, applied to list 3.
    ''' </summary>
    Private Sub lv3_DoubleClick(sender As Object, e As System.EventArgs) Handles lv3.DoubleClick
        If lv3.Items.Count = 0 Then Exit Sub
        mm = 0
        satirsecildimi("3")
        If mm = 0 Then Exit Sub
        ans = MsgBox(lv3.SelectedItems(0).SubItems(2).Text & " Listeden Kaldırılsın mı ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
        If ans = vbNo Then Exit Sub
        xmesaj("MPLK", lv3.SelectedItems(0).SubItems(2).Text & "--" & lv3.SelectedItems(0).SubItems(3).Text & "--" & lv3.SelectedItems(0).SubItems(4).Text, False)
        lv3.Items.Remove(lv3.SelectedItems(0))
        listehesapla("3")
        Try
            txtbarkod.Focus()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same removal flow as list 2, applied to list 1.
    ''' </summary>
    Private Sub lv1_DoubleClick(sender As Object, e As System.EventArgs) Handles lv1.DoubleClick
        If lv1.Items.Count = 0 Then Exit Sub
        mm = 0
        satirsecildimi("1")
        If mm = 0 Then Exit Sub
        ans = MsgBox(lv1.SelectedItems(0).SubItems(2).Text & " Listeden Kaldırılsın mı ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Onay")
        If ans = vbNo Then Exit Sub
        xmesaj("MPLK", lv1.SelectedItems(0).SubItems(2).Text & "--" & lv1.SelectedItems(0).SubItems(3).Text & "--" & lv1.SelectedItems(0).SubItems(4).Text, False)
        lv1.Items.Remove(lv1.SelectedItems(0))
        listehesapla("1")
        Try
            txtbarkod.Focus()
        Catch ex As Exception
        End Try
    End Sub
End Class
