''' <summary>
''' Quoting a job section (frmQuotes, opened by frmJobEdit "Quote" for the selected section as gJobSectionID).
''' </summary>
<Collection("app")>
Public Class QuoteTests

    ''' <summary>Opens the quote of section n (job n + 100) as frmJobEdit "Quote" does.</summary>
    Private Shared Function Open(ByVal n As Integer) As frmQuotes
        If CInt(Sql("SELECT COUNT(*) FROM aJobSections WHERE JobSectionID = " & n)(0)(0)) = 0 Then
            Run("INSERT INTO xCompanies (CompanyID, CompanyCode, CompanyName, CompanyTypeID, CompanyIsActive) VALUES (" & n & ", 'Q" & n & "', 'Acme Mining', 2, 1)")
            Run("INSERT INTO aJobs (JobID, JobNumber, JobDescription, CompanyID) VALUES (" & n + 100 & ", 'R" & n & "', 'Pipe rack', " & n & ")")
            Run("INSERT INTO aJobSections (JobSectionID, JobID, JobSectionDescription) VALUES (" & n & ", " & n + 100 & ", 'Area 1')")
        End If
        gJobID = n + 100
        gJobSectionID = n
        Return Ui.Open(Of frmQuotes)()
    End Function

    <Fact>
    Public Sub QuoteLinesAddEditWithGroupAndOrder()
        Dim frm = Open(1301)
        Assert.Equal("Client : Acme Mining", frm.lblClient.Text)
        Assert.Equal("Section : Area 1", frm.lblSection.Text)
        Type(frm.dgAdministration, -1, "QuoteDescription", "Supervision")
        Type(frm.dgAdministration, 0, "QuoteRate", "45", "QuoteUnit", "8", "QuoteExt", "15")
        Type(frm.dgAdministration, -1, "QuoteDescription", "QA")
        Const query As String = "SELECT QuoteDescription, QuoteGroup, QuoteOrder, QuoteTotal, QuoteExtValue FROM aQuotes WHERE JobSectionID = 1301 ORDER BY QuoteOrder"
        Dim rows = Sql(query)
        Assert.Equal(2, rows.Count)
        Assert.Equal({"Supervision", "QA"}, {rows(0)(0), rows(1)(0)})
        Assert.Equal({1.0, 1.0, 1.0, 2.0}, {CDbl(rows(0)(1)), CDbl(rows(1)(1)), CDbl(rows(0)(2)), CDbl(rows(1)(2))})
        Assert.Equal({360.0, 54.0}, {CDbl(rows(0)(3)), CDbl(rows(0)(4))})
        Assert.Equal(2, frm.dgAdministration.Rows.Count)
        frm.Close()
    End Sub

    <Fact>
    Public Sub SiteLineStartsInTheFirstSiteSectionAndDeletes()
        Dim frm = Open(1302)
        Type(frm.dgSiteFabrication, -1, "QuoteDescription", "Transport")
        Const query As String = "SELECT QuoteGroup, QuoteSectionID, QuoteOrder FROM aQuotes WHERE JobSectionID = 1302"
        Assert.Equal({5.0, 5.0, 1.0}, Sql(query)(0).ItemArray.Select(Function(x) CDbl(x)).ToArray())
        Delete(frm.dgSiteFabrication, 0)
        Assert.Equal(0, Sql(query).Count)
        frm.Close()
    End Sub

    <Fact>
    Public Sub MaterialsEditAndDelete()
        Run("INSERT INTO aParts (PartID, PartNumber, PartDescription, PartIsActive) VALUES (1303, 'PP50', 'Pipe 50', 1)")
        clsDatabaseFunctions.QuoteMaterialsInsert(1303, 1, 0, 0, 0, 0, "", 0, 1303)
        Dim frm = Open(1303)
        Type(frm.dgMaterials, 0, "QuoteMaterialUnit", "10", "QuoteMaterialUnitCost", "12.5", "QuoteMaterialMarkup", "20")
        Const query As String = "SELECT QuoteMaterialUnit, QuoteMaterialUnitCost, QuoteMaterialMarkup, QuoteMaterialTotalCost FROM aQuoteMaterials WHERE JobSectionID = 1303"
        ' Total = unit x unit cost, plus the markup in per cent.
        Assert.Equal({10.0, 12.5, 20.0, 150.0}, Sql(query)(0).ItemArray.Select(Function(x) CDbl(x)).ToArray())
        Delete(frm.dgMaterials, 0)
        Assert.Equal(0, Sql(query).Count)
        frm.Close()
    End Sub

    <Fact>
    Public Sub CostingTotalsAndGrandTotalWithInsurance()
        Run("INSERT INTO aJobSections (JobSectionID, JobID, JobSectionDescription) VALUES (1304, 1404, 'Area 4')")
        For Each line In {"1, 0, 360, 54", "5, 6, 100, 0", "6, 14, 200, 0", "7, 0, 30, 0"}
            Run("INSERT INTO aQuotes (QuoteGroup, QuoteSectionID, QuoteTotal, QuoteExtValue, JobSectionID) VALUES (" & line & ", 1304)")
        Next
        Run("INSERT INTO aParts (PartID, PartNumber, PartDescription, PartIsActive) VALUES (1304, 'PP80', 'Pipe 80', 1)")
        clsDatabaseFunctions.QuoteMaterialsInsert(1304, 1, 150, 150, 0, 0, "", 0, 1304)
        clsDatabaseFunctions.QuoteSummaryInsert(0, 0, 0, 0, 0, 0, 0, 0, 5, 10, 0, 0, 1304)
        Dim frm = Open(1304)
        Dim shown = {frm.lblAdministration, frm.lblFitSupports, frm.lblSiteFabrication, frm.lblShopFabrication, frm.lblShopFabricationTotal,
                     frm.lblDeMobilisation, frm.lblMaterials, frm.lblSubTotal1, frm.lblAddAdmin, frm.lblAddProfit, frm.lblSubTotal2}
        Assert.Equal({"$414.00", "$100.00", "$100.00", "$200.00", "$200.00", "$30.00", "$150.00", "$894.00", "$44.70", "$89.40", "$1,028.10"},
                     shown.Select(Function(l) l.Text).ToArray())
        frm.txtAddInsurance.Text = "200"
        Ui.Invoke(frm, "txtAddInsurance_LostFocus1", frm.txtAddInsurance, EventArgs.Empty)
        Assert.Equal("$1,228.10", frm.lblGrandTotal.Text)
        Dim summary = Sql("SELECT QuoteSummaryAdministration, QuoteSummarySiteFabrication, QuoteSummaryShopFabrication, QuoteSummaryDemobilisation, QuoteSummaryMaterial, QuoteSummaryInsurance FROM aQuoteSummary WHERE JobSectionID = 1304")
        Assert.Equal(1, summary.Count)
        Assert.Equal({414.0, 100.0, 200.0, 30.0, 150.0, 200.0}, summary(0).ItemArray.Select(Function(x) CDbl(x)).ToArray())
        frm.Close()
    End Sub

    <Fact>
    Public Sub QuoteFromJobEditShowsTheSectionsPriceExportsAndExits()
        gScreenX = 1024 : gScreenY = 768 ' as the start-up sets them
        Open(1305).Close()
        Dim job = Ui.Open(Of frmJobEdit)()
        job.dgSections.ActiveRow = job.dgSections.Rows(0)
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "quote1305.xls")
        Ui.Answer(Sub() Ui.ClickItem(job.UltraExplorerBar1, "Quote"),
                  Sub(frm)
                      Try
                          Dim quote = CType(frm, frmQuotes)
                          Type(quote.dgDeMobilsation, -1, "QuoteDescription", "Crane")
                          Type(quote.dgDeMobilsation, 0, "QuoteRate", "250", "QuoteUnit", "2")
                          quote.TabControl.Tabs("Costing Total").Selected = True
                          Ui.Answer(Sub() Ui.ClickItem(quote.UltraExplorerBar2, "Export Excel"), Sub(dialog) SaveAs(dialog, file))
                          Ui.ClickItem(quote.UltraExplorerBar2, "Exit")
                      Finally
                          frm.Close()
                      End Try
                  End Sub)
        Assert.Equal(1305L, gJobSectionID)
        Assert.Contains("500", IO.File.ReadAllText(file))
        Assert.Equal("$500.00", job.lblLabourEquipment.Text)
        job.Close()
    End Sub

End Class
