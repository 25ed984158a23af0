' Stand-in for the Inpos cash register (ECR) SDK (namespace Inpos, class InposExt).
' There is no device: the stand-in accepts a sale, keeps its items and payments, numbers its
' receipts and answers InposExtError.OK, so the market sales form runs a sale to its end.
' Only the members the program calls are here. Amounts are in hundredths, quantities in
' thousandths, dates as Unix seconds, as the callers pass and read them.
Namespace Global.Inpos

    Public Enum InposExtError
        OK = 0
        INVALID_CTOR_ARGUMENT = 1
        IP_PORT_LISTEN_FAIL = 2
        NOT_INITIALIZED = 3
        INVALID_SALE_STATE = 4
    End Enum

    Public Enum InposExtErrorDetail
        NO_DETAIL = 0
        NOT_LOGGED_IN = 1
        NO_OPEN_SALE = 2
    End Enum

    Public Enum InposEcrSaleState
        IDLE = 0
        SALE_STARTED = 1
        PAYMENT_STARTED = 2
    End Enum

    Public Enum Unit : ADET : GRAM : KILOGRAM : TON : MILILITRE : LITRE : METRE : KILOMETRE : PORSIYON : End Enum
    Public Enum InvoiceType : FATURA : EFATURA : EARSIV : End Enum
    Public Enum CustomerNoType : TCKN : VKN : End Enum
    Public Enum InposSaleType : NORMAL : INVOICED : FOOD : PREPAYMENT : CREDIT : EXPENSESLIP : End Enum
    Public Enum PaymentType : CASH : CARD : FOOD : COUPON : CUSTOMER_ACCOUNT : OPEN_ACCOUNT : End Enum

    Public Structure InposSaleReceipt
        Public receiptNo As UInt32
        Public zNo As UInt32
    End Structure

    Public Structure InposEcrSaleTotals
        Public totalAmount As UInt64
        Public totalVat As UInt64
        Public amountToPay As UInt64
        Public itemCount As UInt32
    End Structure

    Public Structure InposEcrSaleItem
        Public name As String
        Public unitPrice As UInt64
        Public multiplier As UInt32
        Public discountRate As UInt32
        Public discountAmount As UInt64
        Public section As Byte
        Public unit As Unit
    End Structure

    Public Class InposEcrMultipleSaleItems
        Public count As Integer
        Public items() As InposEcrSaleItem
        Public Sub New(ByVal size As Integer)
            ReDim items(size - 1)
        End Sub
    End Class

    Public Class InposExt
        Public Delegate Sub EcrStateChangeCallback(ByVal state As InposEcrSaleState)

        Private Shared sicilno_ As String = ""
        Private Shared baglandi As Boolean, girildi As Boolean
        Private Shared durum As InposEcrSaleState = InposEcrSaleState.IDLE
        Private Shared hatadetay As InposExtErrorDetail = InposExtErrorDetail.NO_DETAIL
        Private Shared satistur As InposSaleType = InposSaleType.NORMAL
        Private Shared durumcb As EcrStateChangeCallback
        Private Shared sonfis As InposSaleReceipt
        Private Shared zzaman As Integer = ToUnixTime(Date.Today)

        ''' <summary>Lines of the open sale; kept until the next StartSale.</summary>
        Public Shared ReadOnly Kalemler As New List(Of InposEcrSaleItem)
        ''' <summary>Payments of the open sale (type, amount in hundredths).</summary>
        Public Shared ReadOnly Odemeler As New List(Of KeyValuePair(Of PaymentType, UInt64))

        Public Shared Function FromUnixTime(ByVal unixTime As Integer) As DateTime
            Return New DateTime(1970, 1, 1, 0, 0, 0, DateTimeKind.Utc).AddSeconds(unixTime).ToLocalTime()
        End Function

        Private Shared Function ToUnixTime(ByVal t As DateTime) As Integer
            Return CInt((t.ToUniversalTime() - New DateTime(1970, 1, 1, 0, 0, 0, DateTimeKind.Utc)).TotalSeconds)
        End Function

        Private Shared Function sonuc(ByVal e As InposExtError, Optional ByVal d As InposExtErrorDetail = InposExtErrorDetail.NO_DETAIL) As InposExtError
            hatadetay = d
            Return e
        End Function

        Private Shared Sub durumdegis(ByVal yeni As InposEcrSaleState)
            durum = yeni
            If durumcb IsNot Nothing Then durumcb(yeni)
        End Sub

        Public Shared Function Initialize(ByVal deviceCount As Integer, ByVal serialNo As String, ByVal listenIp As String, ByVal listenPort As UInt16, ByVal connectTimeout As UInt32) As InposExtError
            If String.IsNullOrEmpty(serialNo) OrElse listenPort = 0 Then Return sonuc(InposExtError.INVALID_CTOR_ARGUMENT)
            sicilno_ = serialNo
            baglandi = True
            Return sonuc(InposExtError.OK)
        End Function

        Public Shared Sub CloseAll()
            baglandi = False
            girildi = False
            durumdegis(InposEcrSaleState.IDLE)
        End Sub

        Public Shared Function ErrorDetail() As InposExtErrorDetail
            Return hatadetay
        End Function

        Public Shared Function ActiveDevice(ByRef serialNo As String) As InposExtError
            If Not baglandi Then Return sonuc(InposExtError.NOT_INITIALIZED)
            serialNo = sicilno_
            Return sonuc(InposExtError.OK)
        End Function

        Public Shared Function SaleLimit(ByVal timeout As UInt32, ByRef limit As UInt64) As InposExtError
            If Not baglandi Then Return sonuc(InposExtError.NOT_INITIALIZED)
            limit = 999999999UL
            Return sonuc(InposExtError.OK)
        End Function

        Public Shared Function LastZDateTime(ByVal timeout As UInt32, ByRef unixTime As Integer) As InposExtError
            If Not baglandi Then Return sonuc(InposExtError.NOT_INITIALIZED)
            unixTime = zzaman
            Return sonuc(InposExtError.OK)
        End Function

        Public Shared Function EcrDateTime(ByVal timeout As UInt32, ByRef unixTime As Integer) As InposExtError
            If Not baglandi Then Return sonuc(InposExtError.NOT_INITIALIZED)
            unixTime = ToUnixTime(DateTime.Now)
            Return sonuc(InposExtError.OK)
        End Function

        Public Shared Sub SetEcrStateCallback(ByVal callback As EcrStateChangeCallback)
            durumcb = callback
        End Sub

        Public Shared Function Login(ByVal timeout As UInt32) As InposExtError
            If Not baglandi Then Return sonuc(InposExtError.NOT_INITIALIZED)
            girildi = True
            Return sonuc(InposExtError.OK)
        End Function

        Public Shared Function Logout(ByVal timeout As UInt32) As InposExtError
            If Not baglandi Then Return sonuc(InposExtError.NOT_INITIALIZED)
            girildi = False
            Return sonuc(InposExtError.OK)
        End Function

        Public Shared Function StartSale(ByVal timeout As UInt32) As InposExtError
            If Not baglandi Then Return sonuc(InposExtError.NOT_INITIALIZED)
            If Not girildi Then Return sonuc(InposExtError.INVALID_SALE_STATE, InposExtErrorDetail.NOT_LOGGED_IN)
            Kalemler.Clear()
            Odemeler.Clear()
            satistur = InposSaleType.NORMAL
            durumdegis(InposEcrSaleState.SALE_STARTED)
            Return sonuc(InposExtError.OK)
        End Function

        Public Shared Function SaleState(ByVal timeout As UInt32, ByRef state As InposEcrSaleState, ByRef totals As InposEcrSaleTotals, ByRef receipt As InposSaleReceipt) As InposExtError
            If Not baglandi Then Return sonuc(InposExtError.NOT_INITIALIZED)
            state = durum
            totals = toplamlar()
            receipt = sonfis
            Return sonuc(InposExtError.OK)
        End Function

        Public Shared Function SaleType(ByVal timeout As UInt32, ByVal type As InposSaleType) As InposExtError
            satistur = type
            Return sonuc(InposExtError.OK)
        End Function

        Private Shared Function toplamlar() As InposEcrSaleTotals
            Dim t As New InposEcrSaleTotals
            For Each k In Kalemler
                Dim tutar As UInt64 = CULng(k.unitPrice * (k.multiplier / 1000.0))
                If k.discountAmount > 0 Then tutar -= Math.Min(tutar, k.discountAmount)
                If k.discountRate > 0 Then tutar -= CULng(tutar * k.discountRate / 100.0)
                t.totalAmount += tutar
                t.itemCount += 1UI
            Next
            Dim odenen As UInt64 = 0
            For Each o In Odemeler
                odenen += o.Value
            Next
            t.amountToPay = If(odenen >= t.totalAmount, 0UL, t.totalAmount - odenen)
            Return t
        End Function

        Public Shared Function AddSaleItem(ByVal timeout As UInt32, ByVal item As InposEcrSaleItem, ByRef totals As InposEcrSaleTotals) As InposExtError
            If durum <> InposEcrSaleState.SALE_STARTED Then Return sonuc(InposExtError.INVALID_SALE_STATE, InposExtErrorDetail.NO_OPEN_SALE)
            Kalemler.Add(item)
            totals = toplamlar()
            Return sonuc(InposExtError.OK)
        End Function

        Public Shared Function AddMultipleSaleItems(ByVal timeout As UInt32, ByVal items As InposEcrMultipleSaleItems, ByRef totals As InposEcrSaleTotals) As InposExtError
            If durum <> InposEcrSaleState.SALE_STARTED Then Return sonuc(InposExtError.INVALID_SALE_STATE, InposExtErrorDetail.NO_OPEN_SALE)
            For i As Integer = 0 To items.count - 1
                Kalemler.Add(items.items(i))
            Next
            totals = toplamlar()
            Return sonuc(InposExtError.OK)
        End Function

        Public Shared Function AddPayment(ByVal type As PaymentType, ByVal amount As UInt64) As InposExtError
            If durum = InposEcrSaleState.IDLE Then Return sonuc(InposExtError.INVALID_SALE_STATE, InposExtErrorDetail.NO_OPEN_SALE)
            Odemeler.Add(New KeyValuePair(Of PaymentType, UInt64)(type, amount))
            durumdegis(InposEcrSaleState.PAYMENT_STARTED)
            Return sonuc(InposExtError.OK)
        End Function

        ''' <summary>Closes the open sale and gives it the next receipt number.</summary>
        Public Shared Function EndSale(ByVal timeout As UInt32) As InposExtError
            If durum = InposEcrSaleState.IDLE Then Return sonuc(InposExtError.INVALID_SALE_STATE, InposExtErrorDetail.NO_OPEN_SALE)
            sonfis.receiptNo += 1UI
            If sonfis.zNo = 0 Then sonfis.zNo = 1
            durumdegis(InposEcrSaleState.IDLE)
            Return sonuc(InposExtError.OK)
        End Function

        Public Shared Function CancelSale(ByVal timeout As UInt32) As InposExtError
            If Not baglandi Then Return sonuc(InposExtError.NOT_INITIALIZED)
            Kalemler.Clear()
            Odemeler.Clear()
            durumdegis(InposEcrSaleState.IDLE)
            Return sonuc(InposExtError.OK)
        End Function
    End Class

End Namespace
