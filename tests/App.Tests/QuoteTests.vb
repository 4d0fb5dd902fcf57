''' <summary>
''' Quoting a job section (frmQuotes, opened by frmJobEdit "Quote" for the selected section as gJobSectionID).
''' </summary>
<Collection("app")>
Public Class QuoteTests

    ''' <summary>A new section "Area 1" of a new job, picked as frmJobEdit "Quote" picks it (gJobSectionID).</summary>
    Private Shared Function MakeSection() As Integer
        ' Reads the new id back as MAX(JobSectionID), which holds only while no other test inserts
        ' at the same time; the shared "app" collection keeps these tests from running in parallel
        ' with each other.
        Run("INSERT INTO aJobSections (JobID, JobSectionDescription) VALUES (" & AdministrationTests.MakeJob() & ", 'Area 1')")
        gJobSectionID = CInt(Sql("SELECT MAX(JobSectionID) FROM aJobSections")(0)(0))
        Return CInt(gJobSectionID)
    End Function

    Private Shared Function MakePart(ByVal section As Integer, ByVal unitCost As Double) As Integer
        Run("INSERT INTO aParts (PartNumber, PartDescription, PartIsActive) VALUES ('PP50', 'Pipe 50', 1)")
        Dim part = CInt(Sql("SELECT MAX(PartID) FROM aParts")(0)(0))
        ' With a unit of 1 and the unit cost passed twice, the section's materials total comes out
        ' at unitCost; the costing test relies on this to show $150.00.
        clsDatabaseFunctions.QuoteMaterialsInsert(part, 1, unitCost, unitCost, 0, 0, "", 0, section)
        Return part
    End Function

    <Fact>
    Public Sub QuoteLinesAddEditWithGroupAndOrder()
        Dim section = MakeSection()
        Dim frm = Ui.Open(Of frmQuotes)()
        Assert.Equal({"Client : Acme Mining", "Section : Area 1"}, {frm.lblClient.Text, frm.lblSection.Text})
        ' Row index -1 starts a new line, which the next call then edits as row 0.
        Type(frm.dgAdministration, -1, "QuoteDescription", "Supervision")
        ' 45 x 8 gives a total of 360, and 15 % of 360 gives an ext value of 54.
        Type(frm.dgAdministration, 0, "QuoteRate", "45", "QuoteUnit", "8", "QuoteExt", "15")
        Type(frm.dgAdministration, -1, "QuoteDescription", "QA")
        Dim rows = Sql("SELECT QuoteDescription, QuoteGroup, QuoteOrder, QuoteTotal, QuoteExtValue FROM aQuotes WHERE JobSectionID = " & section & " ORDER BY QuoteOrder")
        Assert.Equal(2, rows.Count)
        Assert.Equal({"Supervision", "QA"}, {rows(0)(0), rows(1)(0)})
        ' A new line's group is its grid (Administration 1), its order the next in that group.
        Assert.Equal({1.0, 1.0, 1.0, 2.0}, {CDbl(rows(0)(1)), CDbl(rows(1)(1)), CDbl(rows(0)(2)), CDbl(rows(1)(2))})
        ' Total = rate x unit, ext value = total x ext %.
        Assert.Equal({360.0, 54.0}, {CDbl(rows(0)(3)), CDbl(rows(0)(4))})
        ' The grid holds exactly the two saved lines, with no extra blank row counted.
        Assert.Equal(2, frm.dgAdministration.Rows.Count)
        frm.Close()
    End Sub

    <Fact>
    Public Sub SiteLineStartsInTheFirstSiteSectionAndDeletes()
        ' MakeSection runs while the query is built, so gJobSectionID is set before the form opens
        ' on the next line.
        Dim query = "SELECT QuoteGroup, QuoteSectionID, QuoteOrder FROM aQuotes WHERE JobSectionID = " & MakeSection()
        Dim frm = Ui.Open(Of frmQuotes)()
        Type(frm.dgSiteFabrication, -1, "QuoteDescription", "Transport")
        ' A site fabrication line is saved with group 5 and section 5, and order 1 because it is
        ' the first line.
        Assert.Equal({5.0, 5.0, 1.0}, Sql(query)(0).ItemArray.Select(Function(x) CDbl(x)).ToArray())
        Delete(frm.dgSiteFabrication, 0)
        Assert.Equal(0, Sql(query).Count)
        frm.Close()
    End Sub

    <Fact>
    Public Sub MaterialsSelectEditAndDelete()
        Dim section = MakeSection()
        Run("INSERT INTO aPartCategories (PartCategoryDescription) VALUES ('Pipe')")
        ' The INSERT ... SELECT files the part under the category just added, using
        ' MAX(PartCategoryID).
        Run("INSERT INTO aParts (PartNumber, PartDescription, PartIsActive, PartCategoryID) SELECT 'PS148', 'Pipe 148', 1, MAX(PartCategoryID) FROM aPartCategories")
        Dim frm = Ui.Open(Of frmQuotes)()
        ' The parts selection dialog that the click opens is handed to the callback and closed
        ' afterwards, so PerformClick returns.
        Ui.Answer(Sub() frm.btnSelectMaterials.PerformClick(),
                  Sub(s)
                      Dim pick = CType(s, frmPartsSelect)
                      pick.txtNumber.Text = "PS148"
                      pick.btnSearch.PerformClick()
                      Dim cell = pick.dg.Rows(0).Cells("CheckBoxColumn")
                      cell.Value = True
                      ' Only setting the value does not run the form's handler, so dg_CellChange
                      ' is called by reflection with the checkbox cell.
                      Ui.Invoke(pick, "dg_CellChange", pick.dg, New Infragistics.Win.UltraWinGrid.CellEventArgs(cell))
                      Ui.ClickItem(pick.UltraExplorerBar1, "Select")
                  End Sub)
        Assert.Equal(1, frm.dgMaterials.Rows.Count)
        Type(frm.dgMaterials, 0, "QuoteMaterialUnit", "10", "QuoteMaterialUnitCost", "12.5", "QuoteMaterialMarkup", "20")
        Dim query = "SELECT QuoteMaterialUnit, QuoteMaterialUnitCost, QuoteMaterialMarkup, QuoteMaterialTotalCost FROM aQuoteMaterials WHERE JobSectionID = " & section
        ' Total = unit x unit cost, plus the markup in per cent.
        Assert.Equal({10.0, 12.5, 20.0, 150.0}, Sql(query)(0).ItemArray.Select(Function(x) CDbl(x)).ToArray())
        Delete(frm.dgMaterials, 0)
        Assert.Equal(0, Sql(query).Count)
        frm.Close()
    End Sub

    <Fact>
    Public Sub CostingTotalsAndGrandTotalWithInsurance()
        Dim section = MakeSection()
        ' Each tuple is QuoteGroup, QuoteSectionID, QuoteTotal and QuoteExtValue. Administration
        ' is 360 + 54 = 414. Group 5 section 6 shows as fit supports and counts in site
        ' fabrication at 100. Then come shop fabrication 200 and demobilisation 30. Adding
        ' materials of 150 gives a sub total of 894.
        For Each line In {"1, 0, 360, 54", "5, 6, 100, 0", "6, 14, 200, 0", "7, 0, 30, 0"}
            Run("INSERT INTO aQuotes (QuoteGroup, QuoteSectionID, QuoteTotal, QuoteExtValue, JobSectionID) VALUES (" & line & ", " & section & ")")
        Next
        MakePart(section, 150)
        ' The 5 and 10 are the admin and profit percentages applied to the sub total.
        clsDatabaseFunctions.QuoteSummaryInsert(0, 0, 0, 0, 0, 0, 0, 0, 5, 10, 0, 0, section)
        Dim frm = Ui.Open(Of frmQuotes)()
        Dim shown = {frm.lblAdministration, frm.lblFitSupports, frm.lblSiteFabrication, frm.lblShopFabrication, frm.lblShopFabricationTotal,
                     frm.lblDeMobilisation, frm.lblMaterials, frm.lblSubTotal1, frm.lblAddAdmin, frm.lblAddProfit, frm.lblSubTotal2}
        ' Admin 5 % and profit 10 % of the sub total.
        Assert.Equal({"$414.00", "$100.00", "$100.00", "$200.00", "$200.00", "$30.00", "$150.00", "$894.00", "$44.70", "$89.40", "$1,028.10"},
                     shown.Select(Function(l) l.Text).ToArray())
        frm.txtAddInsurance.Text = "200"
        ' The text box never loses focus in the test, so the handler is called directly. It adds
        ' the 200 insurance to give 1,228.10 and saves the summary.
        Ui.Invoke(frm, "txtAddInsurance_LostFocus1", frm.txtAddInsurance, EventArgs.Empty)
        Assert.Equal("$1,228.10", frm.lblGrandTotal.Text)
        Dim summary = Sql("SELECT QuoteSummaryAdministration, QuoteSummarySiteFabrication, QuoteSummaryShopFabrication, QuoteSummaryDemobilisation, QuoteSummaryMaterial, QuoteSummaryInsurance FROM aQuoteSummary WHERE JobSectionID = " & section)
        ' A single summary row shows that the saved summary replaced the inserted one rather than
        ' adding a second row.
        Assert.Equal(1, summary.Count)
        Assert.Equal({414.0, 100.0, 200.0, 30.0, 150.0, 200.0}, summary(0).ItemArray.Select(Function(x) CDbl(x)).ToArray())
        frm.Close()
    End Sub

    <Fact>
    Public Sub QuoteFromJobEditShowsTheSectionsPriceExportsAndExits()
        MakeSection()
        ' A second section of the job just made, so the grid has a row to pick whose id differs
        ' from gJobID.
        Run("INSERT INTO aJobSections (JobID, JobSectionDescription) VALUES (" & gJobID & ", 'Area 2')")
        gScreenX = 1024 : gScreenY = 768 ' as the start-up sets them
        Dim job = Ui.Open(Of frmJobEdit)()
        ' A section whose id is not the job's, so a summary read under the job id would show nothing.
        job.dgSections.ActiveRow = job.dgSections.Rows.First(Function(r) CInt(r.Cells(0).Value) <> gJobID)
        Dim section = CLng(job.dgSections.ActiveRow.Cells(0).Value)
        ' Clearing the id lets the check at the end prove that the Quote click set it from the
        ' active row.
        gJobSectionID = 0
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "quote.xls")
        Ui.Answer(Sub() Ui.ClickItem(job.UltraExplorerBar1, "Quote"),
                  Sub(frm)
                      Try
                          Dim quote = CType(frm, frmQuotes)
                          Type(quote.dgDeMobilsation, -1, "QuoteDescription", "Crane")
                          ' 250 x 2 gives 500, which must reach the export, the saved summary and
                          ' the job form's label.
                          Type(quote.dgDeMobilsation, 0, "QuoteRate", "250", "QuoteUnit", "2")
                          quote.TabControl.Tabs("Costing Total").Selected = True
                          ' A nested Answer fills the save dialog that the export opens.
                          Ui.Answer(Sub() Ui.ClickItem(quote.UltraExplorerBar2, "Export Excel"), Sub(dialog) SaveAs(dialog, file))
                          Ui.ClickItem(quote.UltraExplorerBar2, "Exit")
                      Finally
                          ' Closing in Finally lets the outer click return even when a step fails,
                          ' and Answer then raises that failure.
                          frm.Close()
                      End Try
                  End Sub)
        Assert.Equal(section, gJobSectionID)
        Assert.Contains("500", IO.File.ReadAllText(file))
        Assert.Equal("$500.00", job.lblLabourEquipment.Text)
        job.Close()
    End Sub

End Class
