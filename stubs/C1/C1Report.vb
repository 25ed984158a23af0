' Stand-in for the ComponentOne report component (C1.Win.C1Report.C1Report).
' There is no layout engine: Load reads from the layout file (src/REP/*.XML, copied by the build to
' where the code reads them) only the named report's record source and those of its subreport
' fields; the report keeps what the program gives it (field texts, data source connection/record
' source/filter, subreports) and its Document describes that as plain text, then runs the record
' source on the connection through the program's OleDb stand-in, applies the filter as a DataView
' RowFilter and lists the rows (column names, then one line a row; the error text if the source
' fails). The preview control (C1Preview.vb) shows that text and Print sends it to the printer as
' text. Only the members the program calls are here.
Imports System.ComponentModel
Imports System.Drawing.Printing

Namespace Global.C1.Win.C1Report

    Public Class ReportEventArgs
        Inherits EventArgs
        Private sayfa As Integer
        Public Sub New(ByVal page As Integer)
            sayfa = page
        End Sub
        Public ReadOnly Property Page As Integer
            Get
                Return sayfa
            End Get
        End Property
    End Class

    ''' <summary>The report's data source: what the program sets is kept.</summary>
    Public Class DataSource
        Public Property ConnectionString As String = ""
        Public Property RecordSource As String = ""
        Public Property Filter As String = ""
    End Class

    Public Class Field
        Private ReadOnly ad As String
        Private alt As C1Report
        Public Sub New(ByVal name As String)
            ad = name
        End Sub
        Public ReadOnly Property Name As String
            Get
                Return ad
            End Get
        End Property
        Public Property Text As String
        ''' <summary>The subreport held in this field; made on first use.</summary>
        Public ReadOnly Property Subreport As C1Report
            Get
                If alt Is Nothing Then
                    alt = New C1Report()
                    alt.ReportName = ad
                End If
                Return alt
            End Get
        End Property
        Friend ReadOnly Property HasSubreport As Boolean
            Get
                Return alt IsNot Nothing
            End Get
        End Property
    End Class

    ''' <summary>Fields by name; a name not seen before is added (there is no layout to look in).</summary>
    Public Class FieldCollection
        Implements IEnumerable(Of Field)
        Private ReadOnly liste As New List(Of Field)
        Default Public ReadOnly Property Item(ByVal name As String) As Field
            Get
                For Each f In liste
                    If String.Equals(f.Name, name, StringComparison.OrdinalIgnoreCase) Then Return f
                Next
                Dim yeni As New Field(name)
                liste.Add(yeni)
                Return yeni
            End Get
        End Property
        Public Sub Clear()
            liste.Clear()
        End Sub
        Public Function GetEnumerator() As IEnumerator(Of Field) Implements IEnumerable(Of Field).GetEnumerator
            Return liste.GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return liste.GetEnumerator()
        End Function
    End Class

    Public Class Section
        Public ReadOnly Property Fields As New FieldCollection
    End Class

    ''' <summary>Sections by position; Detail is position 0.</summary>
    Public Class SectionCollection
        Implements IEnumerable(Of Section)
        Private ReadOnly liste As New List(Of Section)
        Default Public ReadOnly Property Item(ByVal index As Integer) As Section
            Get
                While liste.Count <= index
                    liste.Add(New Section())
                End While
                Return liste(index)
            End Get
        End Property
        Public ReadOnly Property Detail As Section
            Get
                Return Item(0)
            End Get
        End Property
        Public Sub Clear()
            liste.Clear()
        End Sub
        Public Function GetEnumerator() As IEnumerator(Of Section) Implements IEnumerable(Of Section).GetEnumerator
            Return liste.GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return liste.GetEnumerator()
        End Function
    End Class

    ''' <summary>The rendered report: its text, printed as plain lines.</summary>
    Public Class C1ReportDocument
        Inherits PrintDocument
        Private ReadOnly metin As String
        Private satir As Integer
        Public Sub New(ByVal text As String, ByVal name As String)
            metin = text
            DocumentName = name
        End Sub
        Public Overrides Function ToString() As String
            Return metin
        End Function
        Protected Overrides Sub OnBeginPrint(ByVal e As PrintEventArgs)
            satir = 0
            MyBase.OnBeginPrint(e)
        End Sub
        Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            Dim satirlar() As String = metin.Split(ControlChars.Lf)
            Using yazi As New Font("Courier New", 10)
                Dim y As Single = e.MarginBounds.Top
                While satir < satirlar.Length AndAlso y + yazi.Height <= e.MarginBounds.Bottom
                    e.Graphics.DrawString(satirlar(satir).TrimEnd(ControlChars.Cr), yazi, Brushes.Black, e.MarginBounds.Left, y)
                    y += yazi.Height
                    satir += 1
                End While
            End Using
            e.HasMorePages = satir < satirlar.Length
        End Sub
    End Class

    Public Class C1Report
        Inherits Component
        Implements ISupportInitialize

        Public Event StartPage(ByVal sender As Object, ByVal e As ReportEventArgs)
        Public Event EndPage(ByVal sender As Object, ByVal e As ReportEventArgs)
        Public Event EndReport(ByVal sender As Object, ByVal e As EventArgs)

        Public Property ReportDefinition As String = ""
        Public Property ReportName As String = ""
        ''' <summary>The layout file given to Load.</summary>
        Public Property FileName As String = ""
        Public ReadOnly Property Fields As New FieldCollection
        Public ReadOnly Property Sections As New SectionCollection
        Public ReadOnly Property DataSource As New DataSource

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>Takes the layout file and report name and reads the report's record source and its subreports'
        ''' from the file; what was set before is dropped, as a new definition replaces the old one.</summary>
        Public Sub Load(ByVal fileName As String, ByVal reportName As String)
            Clear()
            Me.FileName = fileName
            Me.ReportName = reportName
            Dim yol As String = duzenyolu(fileName)
            If yol = "" Then Return
            For Each rapor As XElement In XDocument.Load(yol).Root.Elements("Report")
                If Not String.Equals(rapor.Element("Name").Value, reportName, StringComparison.OrdinalIgnoreCase) Then Continue For
                DataSource.RecordSource = rapor.Element("DataSource").Element("RecordSource").Value
                For Each alan As XElement In rapor.Elements("Fields").Elements("Field")
                    Sections(CInt(alan.Element("Section").Value)).Fields(alan.Element("Name").Value).Subreport.DataSource.RecordSource =
                        alan.Element("Subreport").Element("DataSource").Element("RecordSource").Value
                Next
                Return
            Next
        End Sub

        ' The layout file on this machine: the code's Windows path with backslashes read as "/", the
        ' file name matched without case ("Extre1.XML" finds EXTRE1.XML); "" when there is none.
        Private Shared Function duzenyolu(ByVal fileName As String) As String
            Dim yol As String = If(fileName, "").Replace("\"c, "/"c)
            If yol = "" Then Return ""
            Dim klasor As String = IO.Path.GetDirectoryName(yol)
            If klasor = "" Then klasor = "."
            If Not IO.Directory.Exists(klasor) Then Return ""
            For Each dosya As String In IO.Directory.GetFiles(klasor)
                If String.Equals(IO.Path.GetFileName(dosya), IO.Path.GetFileName(yol), StringComparison.OrdinalIgnoreCase) Then Return dosya
            Next
            Return ""
        End Function

        Public Sub Clear()
            FileName = ""
            ReportName = ""
            Fields.Clear()
            Sections.Clear()
            DataSource.ConnectionString = ""
            DataSource.RecordSource = ""
            DataSource.Filter = ""
        End Sub

        ''' <summary>Renders the report (as text) with the current fields and data source.</summary>
        Public ReadOnly Property Document As C1ReportDocument
            Get
                RaiseEvent StartPage(Me, New ReportEventArgs(1))
                Dim d As New C1ReportDocument(Metin(), ReportName)
                RaiseEvent EndPage(Me, New ReportEventArgs(1))
                RaiseEvent EndReport(Me, EventArgs.Empty)
                Return d
            End Get
        End Property

        Private Function Metin() As String
            Dim sb As New System.Text.StringBuilder
            sb.AppendLine("Rapor: " & ReportName)
            If FileName <> "" Then sb.AppendLine("Düzen: " & FileName & If(duzenyolu(FileName) <> "", "", " (bulunamadı)"))
            If DataSource.RecordSource <> "" Then sb.AppendLine("Kaynak: " & DataSource.RecordSource)
            If DataSource.Filter <> "" Then sb.AppendLine("Filtre: " & DataSource.Filter)
            For Each f In Fields
                If f.Text IsNot Nothing Then sb.AppendLine(f.Name & ": " & f.Text)
            Next
            If DataSource.RecordSource <> "" Then sb.Append(Satirlar())
            Dim tum As New List(Of Field)(Fields)
            For Each s In Sections
                tum.AddRange(s.Fields)
            Next
            For Each f In tum
                If f.HasSubreport Then
                    sb.AppendLine("Alt rapor " & f.Name & ":")
                    For Each l In f.Subreport.Metin().Split(ControlChars.Lf)
                        If l.Trim() <> "" Then sb.AppendLine("  " & l.TrimEnd(ControlChars.Cr))
                    Next
                End If
            Next
            Return sb.ToString()
        End Function

        ' The record source's rows, run on the connection through the OleDb stand-in and narrowed by the
        ' filter: the column names, then one line a row, the values joined by " | "; the error text
        ' ("Hata: ...") instead when the source or the filter fails.
        Private Function Satirlar() As String
            Dim bag As New System.Data.OleDb.OleDbConnection(DataSource.ConnectionString)
            Try
                bag.Open()
                Dim ds As New DataSet
                Dim da As New System.Data.OleDb.OleDbDataAdapter(New System.Data.OleDb.OleDbCommand(DataSource.RecordSource, bag))
                da.Fill(ds, "rapor")
                Dim gorunum As New DataView(ds.Tables("rapor"))
                gorunum.RowFilter = DataSource.Filter
                Dim sb As New System.Text.StringBuilder
                sb.AppendLine(String.Join(" | ", ds.Tables("rapor").Columns.Cast(Of DataColumn)().Select(Function(k) k.ColumnName)))
                For Each satir As DataRowView In gorunum
                    sb.AppendLine(String.Join(" | ", satir.Row.ItemArray.Select(Function(d) Convert.ToString(d))))
                Next
                Return sb.ToString()
            Catch ex As Exception
                Return "Hata: " & ex.Message & Environment.NewLine
            Finally
                bag.Close()
            End Try
        End Function
    End Class

End Namespace
