' Stand-in for Crystal Reports (CrystalDecisions.CrystalReports.Engine): a report document that keeps what the
' program hands it (report file, text objects, data source, orientation) and exports it as a simple PDF:
' the report name, the text objects, then the data rows as lines of text.
Imports System.ComponentModel
Imports System.IO
Imports System.Linq
Imports System.Text
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits Component

        Private ReadOnly mDefinition As New ReportDefinition
        Private ReadOnly mTables As New List(Of DataTable)

        Public ReadOnly Property FileName As String
        Public ReadOnly Property PrintOptions As New PrintOptions

        Public ReadOnly Property ReportDefinition As ReportDefinition
            Get
                Return mDefinition
            End Get
        End Property

        ' The report's layout (.rpt) cannot be read here: the file name only names the report.
        Public Overridable Sub Load(ByVal fileName As String)
            ' Any string is accepted and nothing is opened, whereas Crystal Reports opens the .rpt
            ' file and fails when it cannot be loaded.
            _FileName = fileName
        End Sub

        Public Overridable Sub SetDataSource(ByVal dataSet As DataSet)
            mTables.Clear()
            For Each t As DataTable In dataSet.Tables
                mTables.Add(t)
            Next
        End Sub

        Public Overridable Sub SetDataSource(ByVal dataTable As DataTable)
            mTables.Clear()
            mTables.Add(dataTable)
        End Sub

        Protected Overridable ReadOnly Property ReportName As String
            Get
                Return If(String.IsNullOrEmpty(_FileName), "Report", Path.GetFileNameWithoutExtension(_FileName.Replace("\"c, "/"c)))
            End Get
        End Property

        Public Overridable Sub ExportToDisk(ByVal formatType As ExportFormatType, ByVal fileName As String)
            ' Only PDF is written here; Crystal Reports also exports to formats such as Excel,
            ' Word and rich text.
            If formatType <> ExportFormatType.PortableDocFormat Then Throw New NotSupportedException("Only PortableDocFormat export is available.")
            If String.IsNullOrEmpty(fileName) Then Throw New ArgumentNullException("fileName")
            File.WriteAllBytes(fileName, PdfText(ReportLines(), PrintOptions.PaperOrientation = PaperOrientation.Landscape))
        End Sub

        ' Closing lets go of the data the report was given.
        Public Overridable Sub Close()
            mTables.Clear()
        End Sub

        ' The report as text lines: its name, the text objects, then each table's columns and rows.
        Public Function ReportLines() As List(Of String)
            Dim lines As New List(Of String) From {ReportName, ""}
            For Each o As ReportObject In mDefinition.ReportObjects
                If TypeOf o Is TextObject Then lines.Add(o.Name & ": " & CType(o, TextObject).Text)
            Next
            For Each t As DataTable In mTables
                lines.Add("")
                lines.Add(String.Join(" | ", t.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
                For Each r As DataRow In t.Rows
                    lines.Add(String.Join(" | ", r.ItemArray.Select(Function(v) Convert.ToString(v))))
                Next
            Next
            Return lines
        End Function

        ' A PDF 1.4 file of Helvetica text lines, A4, wrapped to the page width and paginated.
        Private Shared Function PdfText(ByVal lines As List(Of String), ByVal landscape As Boolean) As Byte()
            Dim w As Integer = If(landscape, 842, 595), h As Integer = If(landscape, 595, 842)
            Dim perLine As Integer = (w - 72) \ 5, perPage As Integer = (h - 72) \ 12
            Dim wrapped As New List(Of String)
            For Each l As String In lines
                Do
                    wrapped.Add(Left(l, perLine))
                    l = Mid(l, perLine + 1)
                Loop While l.Length > 0
            Next
            Dim pages As New List(Of String)
            For i As Integer = 0 To Math.Max(wrapped.Count - 1, 0) Step perPage
                Dim s As New StringBuilder("BT /F1 9 Tf 12 TL 36 " & (h - 36 - 9) & " Td" & vbLf)
                For Each l As String In wrapped.Skip(i).Take(perPage)
                    s.Append("(").Append(l.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)")).Append(") Tj T*").Append(vbLf)
                Next
                pages.Add(s.Append("ET").ToString)
            Next
            Dim objs As New List(Of String) From {
                "<< /Type /Catalog /Pages 2 0 R >>",
                "<< /Type /Pages /Kids [" & String.Join(" ", Enumerable.Range(0, pages.Count).Select(Function(p) (4 + 2 * p) & " 0 R")) & "] /Count " & pages.Count & " >>",
                "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>"}
            Dim latin As Encoding = Encoding.GetEncoding(28591)
            For Each c As String In pages
                objs.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 " & w & " " & h & "] /Resources << /Font << /F1 3 0 R >> >> /Contents " & (objs.Count + 2) & " 0 R >>")
                objs.Add("<< /Length " & latin.GetByteCount(c) & " >>" & vbLf & "stream" & vbLf & c & vbLf & "endstream")
            Next
            Using ms As New MemoryStream
                Dim put = Sub(s As String)
                              Dim b As Byte() = latin.GetBytes(s)
                              ms.Write(b, 0, b.Length)
                          End Sub
                put("%PDF-1.4" & vbLf)
                Dim offsets As New List(Of Long)
                For i As Integer = 0 To objs.Count - 1
                    offsets.Add(ms.Position)
                    put((i + 1) & " 0 obj" & vbLf & objs(i) & vbLf & "endobj" & vbLf)
                Next
                Dim xref As Long = ms.Position
                put("xref" & vbLf & "0 " & (objs.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
                For Each o As Long In offsets
                    put(o.ToString("0000000000") & " 00000 n " & vbLf)
                Next
                put("trailer" & vbLf & "<< /Size " & (objs.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
                Return ms.ToArray()
            End Using
        End Function

    End Class

    ' Base of the typed reports the report designer generates; the report is named by its resource.
    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName As String
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String

        Protected Overrides ReadOnly Property ReportName As String
            Get
                If String.IsNullOrEmpty(FileName) AndAlso Not String.IsNullOrEmpty(ResourceName) Then Return Path.GetFileNameWithoutExtension(ResourceName)
                Return MyBase.ReportName
            End Get
        End Property
    End Class

    Public Class PrintOptions
        Public Property PaperOrientation As PaperOrientation
    End Class

    ' The five sections of a new report; objects the program names are created on first use, as the
    ' layout that would hold them cannot be read.
    Public Class ReportDefinition
        Public ReadOnly Property ReportObjects As New ReportObjects
        Public ReadOnly Property Sections As New Sections
    End Class

    Public Class ReportObject
        Public Property Name As String
    End Class

    Public Class TextObject
        Inherits ReportObject
        Public Property Text As String = ""
    End Class

    Public Class ReportObjects
        Inherits System.Collections.ObjectModel.Collection(Of ReportObject)

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As ReportObject
            Get
                For Each o As ReportObject In Me
                    If String.Equals(o.Name, name, StringComparison.OrdinalIgnoreCase) Then Return o
                Next
                ' An unknown name adds a new empty text object here; Crystal Reports instead
                ' raises an error for a name that is not in the report.
                Dim t As New TextObject With {.Name = name}
                Add(t)
                Return t
            End Get
        End Property
    End Class

    Public Class Section
        Public Property Name As String
    End Class

    Public Class Sections
        Inherits System.Collections.ObjectModel.Collection(Of Section)

        Public Sub New()
            For Each n As String In {"ReportHeaderSection1", "PageHeaderSection1", "DetailSection1", "ReportFooterSection1", "PageFooterSection1"}
                Add(New Section With {.Name = n})
            Next
        End Sub
    End Class

End Namespace
