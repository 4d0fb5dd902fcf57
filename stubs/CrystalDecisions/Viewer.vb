' Stand-in for the Crystal Reports viewer control (CrystalDecisions.Windows.Forms): shows the report
' document it is given as read-only text, the same lines the stand-in's PDF export writes.
Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.TextBox

        Private mSource As Object

        Public Sub New()
            Multiline = True
            [ReadOnly] = True
            ScrollBars = System.Windows.Forms.ScrollBars.Both
            WordWrap = False
        End Sub

        Public Property ReportSource As Object
            Get
                Return mSource
            End Get
            Set(ByVal value As Object)
                mSource = value
                Dim report As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(value, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                Text = If(report Is Nothing, "", String.Join(Environment.NewLine, report.ReportLines()))
            End Set
        End Property

    End Class

End Namespace
