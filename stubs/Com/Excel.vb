' Stand-in for the COM object "Excel.Application" that the list forms make with
' CreateObject("Excel.Application") to export a ListView. CreateObject finds this class by its
' ProgId. It keeps the cells the program writes; once the workbook is shown (Visible = True) it
' saves them, a moment after the last change, as a CSV file in the user's documents folder
' (SonDosya holds its path). Only the members the program calls are here:
' Workbooks.Add, ActiveWorkbook.Sheets(n), Cells(r, c).Value, Rows.Item(n).EntireColumn.AutoFit,
' Visible.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Global.ComStandIn

    <ProgId("Excel.Application")>
    Public Class ExcelApplication
        Private gorunur As Boolean
        Public ReadOnly Property Workbooks As Workbooks

        Public Sub New()
            Workbooks = New Workbooks(Me)
        End Sub

        Public ReadOnly Property ActiveWorkbook As Workbook
            Get
                Return Workbooks.Aktif
            End Get
        End Property

        ''' <summary>Showing the workbook saves it (and every later change) as CSV.</summary>
        Public Property Visible As Boolean
            Get
                Return gorunur
            End Get
            Set(ByVal value As Boolean)
                gorunur = value
                If value Then
                    For Each w In Workbooks.Liste
                        w.Degisti()
                    Next
                End If
            End Set
        End Property
    End Class

    Public Class Workbooks
        Private ReadOnly app As ExcelApplication
        Friend ReadOnly Liste As New List(Of Workbook)
        Friend Aktif As Workbook
        Friend Sub New(ByVal app_ As ExcelApplication)
            app = app_
        End Sub
        Public Function Add() As Workbook
            Aktif = New Workbook(app)
            Liste.Add(Aktif)
            Return Aktif
        End Function
    End Class

    Public Class Workbook
        Private Shared sayac As Integer
        ''' <summary>A shown workbook stays open, as in Excel, so its timer is not collected before it writes.</summary>
        Private Shared ReadOnly acik As New List(Of Workbook)
        Private ReadOnly app As ExcelApplication
        Private ReadOnly sayfa As Worksheet
        Private zamanlayici As Threading.Timer
        Private ReadOnly kilit As New Object
        ''' <summary>Path of the last CSV file written by any workbook.</summary>
        Public Shared Property SonDosya As String
        Private ReadOnly FullName As String

        Friend Sub New(ByVal app_ As ExcelApplication)
            app = app_
            sayfa = New Worksheet(Me)
            sayac += 1
            FullName = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Kitap" & sayac & "_" & Now.ToString("yyyyMMdd_HHmmss") & ".csv")
        End Sub

        ''' <summary>A new workbook holds one sheet; Sheets(1) is it.</summary>
        Public ReadOnly Property Sheets(ByVal index As Object) As Worksheet
            Get
                If CInt(index) <> 1 Then Throw New ArgumentOutOfRangeException("index")
                Return sayfa
            End Get
        End Property

        Friend Sub Degisti()
            If Not app.Visible Then Return
            SyncLock kilit
                If zamanlayici Is Nothing Then
                    SyncLock acik
                        acik.Add(Me)
                    End SyncLock
                    zamanlayici = New Threading.Timer(AddressOf Kaydet, Nothing, 300, Threading.Timeout.Infinite)
                Else
                    zamanlayici.Change(300, Threading.Timeout.Infinite)
                End If
            End SyncLock
        End Sub

        ''' <summary>Writes the sheet as CSV (list separator of the current culture).</summary>
        ''' It runs on a timer thread, where an exception would end the program, so a failure is
        ''' written to the error output.
        Public Sub Kaydet(ByVal durum As Object)
            Try
                Dim ayrac As String = Globalization.CultureInfo.CurrentCulture.TextInfo.ListSeparator
                Dim metin As String = sayfa.Csv(ayrac)
                Directory.CreateDirectory(Path.GetDirectoryName(FullName))
                File.WriteAllText(FullName, metin, New Text.UTF8Encoding(True))
                SonDosya = FullName
            Catch ex As Exception
                Console.Error.WriteLine("Excel.Application: " & FullName & ": " & ex.Message)
            End Try
        End Sub
    End Class

    Public Class Worksheet
        Private ReadOnly kitap As Workbook
        Private ReadOnly hucreler As New Dictionary(Of Long, Object)
        Private ReadOnly kilit As New Object
        Private maxsatir As Integer, maxsutun As Integer

        Friend Sub New(ByVal kitap_ As Workbook)
            kitap = kitap_
        End Sub

        Public ReadOnly Property Cells(ByVal row As Object, ByVal column As Object) As Range
            Get
                Return New Range(Me, CInt(row), CInt(column))
            End Get
        End Property

        Public ReadOnly Property Rows As RowsCollection
            Get
                Return New RowsCollection()
            End Get
        End Property

        Friend Function Oku(ByVal r As Integer, ByVal c As Integer) As Object
            SyncLock kilit
                Dim v As Object = Nothing
                hucreler.TryGetValue(CLng(r) * 100000L + c, v)
                Return v
            End SyncLock
        End Function

        Friend Sub Yaz(ByVal r As Integer, ByVal c As Integer, ByVal v As Object)
            SyncLock kilit
                hucreler(CLng(r) * 100000L + c) = v
                maxsatir = Math.Max(maxsatir, r)
                maxsutun = Math.Max(maxsutun, c)
            End SyncLock
            kitap.Degisti()
        End Sub

        Friend Function Csv(ByVal ayrac As String) As String
            Dim sb As New Text.StringBuilder
            SyncLock kilit
                For r As Integer = 1 To maxsatir
                    For c As Integer = 1 To maxsutun
                        If c > 1 Then sb.Append(ayrac)
                        Dim v As Object = Nothing
                        If hucreler.TryGetValue(CLng(r) * 100000L + c, v) AndAlso v IsNot Nothing Then
                            Dim s As String = Convert.ToString(v)
                            If s.Contains(ayrac) OrElse s.Contains("""") OrElse s.Contains(vbLf) OrElse s.Contains(vbCr) Then s = """" & s.Replace("""", """""") & """"
                            sb.Append(s)
                        End If
                    Next
                    sb.Append(vbCrLf)
                Next
            End SyncLock
            Return sb.ToString()
        End Function
    End Class

    Public Class Range
        Private ReadOnly sayfa As Worksheet
        Private ReadOnly satir As Integer, sutun As Integer
        Friend Sub New(ByVal sayfa_ As Worksheet, ByVal r As Integer, ByVal c As Integer)
            sayfa = sayfa_ : satir = r : sutun = c
        End Sub
        Public Property Value As Object
            Get
                Return sayfa.Oku(satir, sutun)
            End Get
            Set(ByVal v As Object)
                sayfa.Yaz(satir, sutun, v)
            End Set
        End Property
        Public ReadOnly Property EntireColumn As Range
            Get
                Return Me
            End Get
        End Property
        ''' <summary>A CSV file has no column widths; nothing to do.</summary>
        Public Sub AutoFit()
        End Sub
    End Class

    Public Class RowsCollection
        Default Public ReadOnly Property Item(ByVal index As Object) As Range
            Get
                Return New Range(Nothing, CInt(index), 1)
            End Get
        End Property
    End Class

End Namespace
