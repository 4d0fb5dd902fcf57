' Loads a Crystal Reports document from a path relative to the program folder, fills it according
' to which report it is, and hands it to the viewer control.
Imports CrystalDecisions.CrystalReports.Engine

Public Class frmReportViewer

    ' Shows the report named by gRptFileName with the data of the job, section or order the caller set.
    Private Sub frmReportViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oRpt As New ReportDocument
        ' gRptFileName is appended straight to StartupPath, so it must begin with a backslash, as
        ' in "\Reports\rptOrderReport.rpt".
        oRpt.Load(Application.StartupPath & gRptFileName)

        ' Matching is on the exact path string; any other name is shown without SetDataSource
        ' being called.
        Select Case gRptFileName
            Case "\Reports\rptQuoteReport.rpt"
                oRpt.SetDataSource(clsDatabaseFunctions.QuotesGetDatasetReport(gJobSectionID, 0, 0))
            Case "\Reports\rptNDTRequestReport.rpt"
                ' The NDT report's four text objects take garrNDTTest entries 0 to 3 in the order
                ' UT, RT, MP, DP, so the array must hold at least four.
                CType(oRpt.ReportDefinition.ReportObjects("TextUT"), TextObject).Text = garrNDTTest(0)
                CType(oRpt.ReportDefinition.ReportObjects("TextRT"), TextObject).Text = garrNDTTest(1)
                CType(oRpt.ReportDefinition.ReportObjects("TextMP"), TextObject).Text = garrNDTTest(2)
                CType(oRpt.ReportDefinition.ReportObjects("TextDP"), TextObject).Text = garrNDTTest(3)
                oRpt.SetDataSource(clsDatabaseFunctions.NDTRequestGetDataset(0, False, False, gJobID))
            Case "\Reports\rptOrderReport.rpt"
                oRpt.SetDataSource(clsDatabaseFunctions.OrderPartsGetDataset(gOrderID, 0))
        End Select

        CrystalReportViewer1.ReportSource = oRpt
    End Sub

End Class
