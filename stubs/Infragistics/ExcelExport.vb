' Replacement of the Infragistics controls built on Windows Forms: UltraGridExcelExporter
' (Infragistics.Win.UltraWinGrid.ExcelExport) writing the grid as a SpreadsheetML 2003 workbook
' (an XML file that Excel and LibreOffice open).
Imports System.ComponentModel
Imports System.Linq
Imports System.Xml

Namespace Infragistics.Win.UltraWinGrid.ExcelExport

    Public Class UltraGridExcelExporter
        Inherits Component

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>Writes the visible columns' captions and every row's shown text; child rows follow their parent, one cell to the right.</summary>
        Public Sub Export(grid As UltraGrid, fileName As String)
            ' Only the first two bands are written, and each parent row follows only its table's
            ' first child relation. The Infragistics exporter builds an Excel workbook, walks
            ' every band and raises events such as CellExporting while it runs. This stub raises
            ' no events.
            Const ss = "urn:schemas-microsoft-com:office:spreadsheet"
            Dim settings As New XmlWriterSettings With {.Indent = True}
            Using w = XmlWriter.Create(fileName, settings)
                w.WriteStartDocument()
                w.WriteProcessingInstruction("mso-application", "progid=""Excel.Sheet""")
                w.WriteStartElement("Workbook", ss)
                w.WriteAttributeString("xmlns", "ss", Nothing, ss)
                w.WriteStartElement("Styles", ss)
                w.WriteStartElement("Style", ss) : w.WriteAttributeString("ID", ss, "h")
                w.WriteStartElement("Font", ss) : w.WriteAttributeString("Bold", ss, "1") : w.WriteEndElement()
                w.WriteEndElement() : w.WriteEndElement()
                w.WriteStartElement("Worksheet", ss)
                w.WriteAttributeString("Name", ss, "Sheet1")
                w.WriteStartElement("Table", ss)
                Dim bands = grid.DisplayLayout.Bands
                If bands.Count > 0 Then
                    Dim cols0 = VisibleColumns(bands(0))
                    WriteRow(w, ss, 0, cols0.Select(Function(c) CObj(c.Header.Caption)), "h")
                    Dim cols1 = If(bands.Count > 1, VisibleColumns(bands(1)), Nothing)
                    If cols1 IsNot Nothing Then WriteRow(w, ss, 1, cols1.Select(Function(c) CObj(c.Header.Caption)), "h")
                    For Each r In grid.Rows
                        WriteRow(w, ss, 0, cols0.Select(Function(c) CellOut(c, r.Cells(c).Value)), Nothing)
                        Dim drv = TryCast(r.ListObject, DataRowView)
                        If cols1 IsNot Nothing AndAlso drv IsNot Nothing AndAlso drv.Row.Table.ChildRelations.Count > 0 Then
                            For Each child As DataRowView In drv.CreateChildView(drv.Row.Table.ChildRelations(0))
                                WriteRow(w, ss, 1, cols1.Select(Function(c) CellOut(c, child(c.Key))), Nothing)
                            Next
                        End If
                    Next
                End If
                w.WriteEndElement() : w.WriteEndElement() : w.WriteEndElement()
                w.WriteEndDocument()
            End Using
        End Sub

        Private Shared Function VisibleColumns(band As UltraGridBand) As List(Of UltraGridColumn)
            Dim l = band.Columns.Where(Function(c) Not c.Hidden).ToList()
            Return l.OrderBy(Function(c) If(c.GridColumn Is Nothing, c.Index, c.GridColumn.DisplayIndex)).ToList()
        End Function

        ''' <summary>A number stays a number unless a value list or format turns it into text.</summary>
        Private Shared Function CellOut(c As UltraGridColumn, value As Object) As Object
            If c.ValueList Is Nothing AndAlso String.IsNullOrEmpty(c.Format) AndAlso IsNumber(value) Then Return value
            Return c.DisplayText(value)
        End Function

        Private Shared Function IsNumber(v As Object) As Boolean
            Return TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Byte OrElse
                TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Decimal
        End Function

        Private Shared Sub WriteRow(w As XmlWriter, ss As String, indent As Integer, values As IEnumerable(Of Object), style As String)
            w.WriteStartElement("Row", ss)
            Dim first = True
            For Each v In values
                w.WriteStartElement("Cell", ss)
                If first AndAlso indent > 0 Then w.WriteAttributeString("Index", ss, CStr(indent + 1))
                If style IsNot Nothing Then w.WriteAttributeString("StyleID", ss, style)
                first = False
                w.WriteStartElement("Data", ss)
                If IsNumber(v) Then
                    w.WriteAttributeString("Type", ss, "Number")
                    w.WriteString(Convert.ToString(v, Globalization.CultureInfo.InvariantCulture))
                Else
                    w.WriteAttributeString("Type", ss, "String")
                    w.WriteString(If(v Is Nothing, "", Convert.ToString(v)))
                End If
                w.WriteEndElement() : w.WriteEndElement()
            Next
            w.WriteEndElement()
        End Sub
    End Class

End Namespace
