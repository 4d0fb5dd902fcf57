' Drives the job administration screen through its grids as a user would, and checks the results
' in the database. GridUser finds the DataGridView inside each grid, types values into cells,
' leaves or deletes rows, and presses buttons on message boxes and the save dialog. Each
' AdministrationTests test makes a fresh job, sets gJobID, opens frmAdministration, edits through
' GridUser and then reads the tables back with Sql. The database and gJobID carry over between
' tests, so tests look up rows by JobID and never by a fixed ID.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl

''' <summary>
''' Typing into a grid as a user does: the add-row, a cell edit, leaving the row, deleting it.
''' </summary>
Friend Module GridUser

    ''' <summary>
    ''' First throws if the control holds no DataGridView, so a wrong grid fails here rather than
    ''' later.
    ''' </summary>
    Function View(ByVal grid As Control) As DataGridView
        Return grid.Controls.OfType(Of DataGridView)().First()
    End Function

    ''' <summary>
    ''' Callers index the result as (0)(0) for a single value, so a query that returns no rows
    ''' throws instead of giving a default.
    ''' </summary>
    Function Sql(ByVal query As String) As DataRowCollection
        Return clsDatabaseFunctions.SQLExecuteDataset(query).Tables(0).Rows
    End Function

    Sub Run(ByVal query As String)
        clsDatabaseFunctions.SQLExecuteNonQuery(query)
    End Sub

    ''' <summary>Shows the grid's tab, types "column", value pairs into a row (-1: a new one from the
    ''' add-row; a value-list cell is picked from its drop-down) and leaves the row.</summary>
    Sub Type(ByVal grid As UltraGrid, ByVal row As Integer, ParamArray pairs() As Object)
        ' Walks up the parents to the nearest UltraTabPageControl, if there is one, and selects
        ' its tab, so the grid's own tab is the one shown before any cell is edited.
        Dim v = View(grid)
        Dim page As Control = grid
        Do Until page Is Nothing OrElse TypeOf page Is UltraTabPageControl
            page = page.Parent
        Loop
        If page IsNot Nothing Then CType(page, UltraTabPageControl).Tab.Selected = True : Application.DoEvents()
        ' For row -1 a new row comes from the add-row, and its index is read from the current
        ' cell; EndEdit and DoEvents end any edit open on it before the first pair is typed.
        If row < 0 Then grid.AddNewRow() : Application.DoEvents() : row = v.CurrentCell.RowIndex : v.EndEdit() : Application.DoEvents()
        For i = 0 To pairs.Length - 1 Step 2
            Dim key = CStr(pairs(i))
            ' A key matches either the bound property or the column name; First throws when
            ' neither matches, so a misspelt key fails the test here.
            Dim col = v.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.DataPropertyName = key OrElse c.Name = key)
            v.CurrentCell = v.Rows(row).Cells(col.Index)
            ' Text box cells are edited through the editing control; after BeginEdit, a visible
            ' ComboBox among the grid's children is taken to be a value-list drop-down.
            If TypeOf v.CurrentCell Is DataGridViewTextBoxCell Then
                v.BeginEdit(True)
                Application.DoEvents()
                Dim list = grid.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.Visible)
                If list Is Nothing Then
                    v.EditingControl.Text = CStr(pairs(i + 1))
                    v.EndEdit()
                Else
                    ' IndexOf looks up the given value among the items; a value not in the list
                    ' gives -1 and leaves nothing selected. Setting SelectedIndex from code does
                    ' not raise SelectionChangeCommitted, so the handler is invoked directly.
                    list.SelectedIndex = list.Items.IndexOf(pairs(i + 1))
                    Ui.Invoke(list, "OnSelectionChangeCommitted", EventArgs.Empty)
                End If
            Else
                ' Cells that are not text boxes, such as the AdministrationPartIsReceived check
                ' box given True, take the value directly.
                v.CurrentCell.Value = pairs(i + 1)
                v.EndEdit()
            End If
            Application.DoEvents()
        Next
        ' Clearing the current cell leaves the row, and the tests read the database straight after
        ' Type, so anything the row saves on leaving must be done by the time DoEvents returns.
        v.CurrentCell = Nothing
        Application.DoEvents()
    End Sub

    ''' <summary>Deletes a row as the Delete key does, answering the prompt (and any message) with Yes.</summary>
    Function Delete(ByVal grid As UltraGrid, ByVal row As Integer) As List(Of String)
        ' The row is made active before it is deleted. Each form shown during the delete is
        ' answered with Yes and its text recorded, so an empty list means no prompt appeared.
        Dim said As New List(Of String)
        grid.ActiveRow = grid.Rows(row)
        Ui.Answer(Sub() grid.Rows(row).Delete(), Sub(frm) said.Add(Press(frm, "Yes")))
        Application.DoEvents()
        Return said
    End Function

    ''' <summary>Answers a save dialog with a file name.</summary>
    Sub SaveAs(ByVal dialog As Form, ByVal file As String)
        ' An earlier export is removed first, so the later read of the file can only find what
        ' this save wrote; File.Delete does nothing when the file is absent.
        IO.File.Delete(file)
        ' The editable ComboBox is the file-name box; DropDownList combos are passed over.
        dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = file
        dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
    End Sub

    ''' <summary>Clicks a message box button; gives the message.</summary>
    Function Press(ByVal frm As Form, ByVal button As String) As String
        Dim text = Ui.MessageText(frm)
        ' Ampersands are stripped so a mnemonic caption such as "&Yes" matches "Yes"; when no
        ' button matches, nothing is clicked but the message text is still returned.
        Dim b = frm.Controls.OfType(Of Button)().FirstOrDefault(Function(x) x.Text.Replace("&", "") = button)
        If b IsNot Nothing Then b.PerformClick()
        Return text
    End Function

End Module

''' <summary>
''' Job administration (frmAdministration, opened by frmJobEdit "Administration" for gJobID).
''' </summary>
<Collection("app")>
Public Class AdministrationTests

    ''' <summary>
    ''' IDs of the seeded part FL100 and supplier Steel Co, compared with the IDs the grids save.
    ''' </summary>
    Private ReadOnly part, supplier As Integer

    ''' <summary>
    ''' Runs before every test; the FL100 check seeds the supplier, category and part only once per
    ''' database.
    ''' </summary>
    Public Sub New()
        ' A supplier and a part for the supplier and part lists.
        If Sql("SELECT PartID FROM aParts WHERE PartNumber = 'FL100'").Count = 0 Then
            Run("INSERT INTO xCompanies (CompanyCode, CompanyName, CompanyTypeID, CompanyIsActive) VALUES ('S1', 'Steel Co', 4, 1)")
            Run("INSERT INTO aPartCategories (PartCategoryDescription) VALUES ('Flanges')")
            ' MAX(PartCategoryID) ties the part to the newest category, which is the one just
            ' inserted.
            Run("INSERT INTO aParts (PartNumber, PartDescription, PartIsActive, PartCategoryID) SELECT 'FL100', 'Flange 100', 1, MAX(PartCategoryID) FROM aPartCategories")
        End If
        part = CInt(Sql("SELECT PartID FROM aParts WHERE PartNumber = 'FL100'")(0)(0))
        ' If several companies are named Steel Co, the first row returned is used.
        supplier = CInt(Sql("SELECT CompanyID FROM xCompanies WHERE CompanyName = 'Steel Co'")(0)(0))
    End Sub

    ''' <summary>A new job of Acme Mining, chosen as frmJobView leaves it for frmJobEdit (gJobID).</summary>
    Friend Shared Function MakeJob() As Integer
        ' Each call inserts another Acme Mining, and MAX(CompanyID) ties the job to that newest
        ' company. Every job is numbered R900, so jobs are told apart only by the JobID returned.
        Run("INSERT INTO xCompanies (CompanyCode, CompanyName, CompanyTypeID, CompanyIsActive) VALUES ('ACME', 'Acme Mining', 2, 1)")
        Run("INSERT INTO aJobs (JobNumber, JobDescription, CompanyID) SELECT 'R900', 'Pipe rack', MAX(CompanyID) FROM xCompanies")
        gJobID = CInt(Sql("SELECT MAX(JobID) FROM aJobs")(0)(0))
        Return gJobID
    End Function

    Private Shared Function Open(ByVal job As Integer) As frmAdministration
        ' gJobID is set before the form opens, so the form is opened for this job.
        gJobID = job
        Return Ui.Open(Of frmAdministration)()
    End Function

    Private Shared Sub AddHours(ByVal job As Integer, ByVal task As String, ByVal hours As Integer)
        ' ChargeTypeID 1 is the charge type the tests read back as Labour; the date and
        ' WorkHourName are fixed, and the task and hours are joined into the SQL text.
        Run("INSERT INTO aWorkHours (WorkHourDate, WorkHourTask, WorkHourQuantity, ChargeTypeID, JobID, WorkHourName) VALUES ('2024-01-02', '" & task & "', " & hours & ", 1, " & job & ", '0')")
    End Sub

    <Fact>
    Public Sub AdministrationFromJobEditShowsTheJobAndSeedsSummaries()
        Dim job = MakeJob()
        gScreenX = 1024 : gScreenY = 768 ' as the start-up sets them
        Dim edit = Ui.Open(Of frmJobEdit)()
        Dim shown As New List(Of String)
        ' The handler reads the administration form's labels and first summary row, and closes the
        ' form in Finally so that a failed read does not leave it open.
        Ui.Answer(Sub() Ui.ClickItem(edit.UltraExplorerBar1, "Administration"),
                  Sub(f)
                      Try
                          Dim frm = CType(f, frmAdministration)
                          shown.AddRange({frm.lblJobNumber.Text, frm.lblCustomer.Text, frm.lblTotalWork.Text, CStr(frm.dgHydroSummary.Rows.Count),
                                          CStr(frm.dgHydroSummary.Rows(0).Cells(1).Value)})
                      Finally
                          f.Close()
                      End Try
                  End Sub)
        edit.Close()
        Assert.Equal({"Job Number : R900", "Customer : Acme Mining", "Total (ex gst) = $0.00", "1", "Hydro Test"}, shown)
        ' Opening the screen leaves one aWorkSummary row for the job per row in aChargeType.
        Assert.Equal(Sql("SELECT COUNT(*) FROM aChargeType")(0)(0), Sql("SELECT COUNT(*) FROM aWorkSummary WHERE JobID = " & job)(0)(0))
    End Sub

    <Fact>
    Public Sub HydroHoursAddEditDeleteAndSummary()
        Dim job = MakeJob()
        Dim frm = Open(job)
        ' "Type" is picked from its drop-down; Hydro Test is saved as ChargeTypeID 3.
        Type(frm.dgHydroHours, -1, "HydroHourTask", "Pressure test", "HydroHourQuantity", "5", "Type", "Hydro Test")
        Dim row = Sql("SELECT HydroHourTask, HydroHourQuantity, ChargeTypeID FROM aHydroHours WHERE JobID = " & job)
        Assert.Equal(1, row.Count)
        Assert.Equal("Pressure test", row(0)(0))
        Assert.Equal({5.0, 3.0}, {CDbl(row(0)(1)), CDbl(row(0)(2))})
        frm.Close()

        ' Reopened so that the edit is made to the saved row as reloaded from the database.
        frm = Open(job)
        Type(frm.dgHydroHours, 0, "HydroHourQuantity", "7")
        Assert.Equal(7.0, CDbl(Sql("SELECT HydroHourQuantity FROM aHydroHours WHERE JobID = " & job)(0)(0)))
        frm.tbTabControls.Tabs("Hydro Summary").Selected = True
        ' Summary cell 4 shows the hydro hours, 7 after the edit.
        Assert.Equal(7.0, CDbl(frm.dgHydroSummary.Rows(0).Cells(4).Value))
        Delete(frm.dgHydroHours, 0)
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM aHydroHours WHERE JobID = " & job)(0)(0)))
        frm.Close()
    End Sub

    <Fact>
    Public Sub ClientSupplyAddAndEditKeepsThePartNumber()
        Dim job = MakeJob()
        Dim frm = Open(job)
        Type(frm.dgClientSupply, -1, "ClientSupplySupplier", "Acme Mining", "ClientSupplyDeliveryDocket", "DD1", "ClientSupplyInvoiceNo", "INV1",
             "ClientSupplyQuantity", "4", "ClientSupplyPartDescription", "Elbow", "ClientSupplyHeatNumber", "H7", "ClientSupplyQuantityUsed", "1")
        Dim row = Sql("SELECT ClientSupplySupplier, ClientSupplyDeliveryDocket, ClientSupplyInvoiceNo, ClientSupplyPartDescription, ClientSupplyHeatNumber, ClientSupplyQuantity, ClientSupplyQuantityUsed FROM aClientSupply WHERE JobID = " & job)(0)
        Assert.Equal({"Acme Mining", "DD1", "INV1", "Elbow", "H7"}, {row(0), row(1), row(2), row(3), row(4)})
        Assert.Equal({4.0, 1.0}, {CDbl(row(5)), CDbl(row(6))})
        frm.Close()

        ' The part number is set behind the form, so the grid loads EL50 and the edit of
        ' QuantityUsed must keep it.
        Run("UPDATE aClientSupply SET ClientSupplyPartNumber = 'EL50' WHERE JobID = " & job)
        frm = Open(job)
        Type(frm.dgClientSupply, 0, "ClientSupplyQuantityUsed", "2")
        row = Sql("SELECT ClientSupplyPartNumber, ClientSupplyQuantityUsed FROM aClientSupply WHERE JobID = " & job)(0)
        Assert.Equal("EL50", row(0))
        Assert.Equal(2.0, CDbl(row(1)))
        frm.Close()
    End Sub

    <Fact>
    Public Sub WorkHoursAddEditDelete()
        Dim job = MakeJob()
        Dim frm = Open(job)
        Type(frm.dgWorkHours, -1, "WorkHourTask", "Cut spools", "WorkHourQuantity", "6", "Type", "Labour")
        Dim row = Sql("SELECT WorkHourTask, WorkHourQuantity, ChargeTypeID FROM aWorkHours WHERE JobID = " & job)(0)
        Assert.Equal("Cut spools", row(0))
        Assert.Equal({6.0, 1.0}, {CDbl(row(1)), CDbl(row(2))})
        frm.Close()

        frm = Open(job)
        Type(frm.dgWorkHours, 0, "WorkHourQuantity", "8")
        Assert.Equal(8.0, CDbl(Sql("SELECT WorkHourQuantity FROM aWorkHours WHERE JobID = " & job)(0)(0)))
        Delete(frm.dgWorkHours, 0)
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM aWorkHours WHERE JobID = " & job)(0)(0)))
        frm.Close()
    End Sub

    <Fact>
    Public Sub WorkSummaryRecomputesHoursAndRatesGiveVariance()
        Dim job = MakeJob()
        AddHours(job, "Weld", 12)
        Dim frm = Open(job)
        ' Work Hours is selected before the summary tab; the summary's Labour row then shows the
        ' 12 hours that AddHours inserted.
        frm.tbTabControls.Tabs("Work Hours").Selected = True
        frm.tbTabControls.Tabs("Work Hours Summary").Selected = True
        Dim labour = frm.dgWorkHoursSummary.Rows.First(Function(r) CStr(r.Cells(1).Value) = "Labour")
        Assert.Equal(12.0, CDbl(labour.Cells(4).Value))
        ' With charge 50, quoted 10 and 12 hours: variance 10 - 12 = -2, total 50 x 12 = 600,
        ' variance total 50 x -2 = -100.
        Type(frm.dgWorkHoursSummary, labour.Index, "WorkSummaryCharge", "50", "WorkSummaryQuotedUnit", "10")
        ' Variance = quoted - hours; total = charge x hours; variance ($) = charge x variance.
        Dim row = Sql("SELECT WorkSummaryVariance, WorkSummaryTotal, WorkSummaryVarianceTotal FROM aWorkSummary WHERE ChargeTypeID = 1 AND JobID = " & job)(0)
        Assert.Equal({-2.0, 600.0, -100.0}, {CDbl(row(0)), CDbl(row(1)), CDbl(row(2))})
        ' The negative variance is shown in red in cell 6, and the job total shows the 600.
        Assert.Equal(System.Drawing.Color.Red, labour.Cells(6).Appearance.ForeColor)
        Assert.Equal("Total (ex gst) = $600.00", frm.lblTotalWork.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub VariationsAddEditDeleteAndSummary()
        Dim job = MakeJob()
        Dim frm = Open(job)
        Type(frm.dgVariations, -1, "VariationDescription", "Extra bracing", "VariationQuantity", "3", "ChargeTypeDescription", "Labour")
        Dim row = Sql("SELECT VariationNumber, VariationDescription, VariationQuantity, ChargeTypeID FROM aVariations WHERE JobID = " & job)(0)
        Assert.Equal("Extra bracing", row(1))
        Assert.Equal({1.0, 3.0, 1.0}, {CDbl(row(0)), CDbl(row(2)), CDbl(row(3))})
        ' A row that cannot be saved (no quantity) says so.
        Dim said As New List(Of String)
        ' The second variation has no quantity; every message that appears is answered with OK and
        ' collected, and at least one must appear.
        Ui.Answer(Sub() Type(frm.dgVariations, -1, "VariationDescription", "No hours", "ChargeTypeDescription", "Labour"), Sub(m) said.Add(Press(m, "OK")))
        Assert.NotEmpty(said)
        frm.Close()

        frm = Open(job)
        Type(frm.dgVariations, 0, "VariationQuantity", "4")
        frm.tbTabControls.Tabs("Variation Summary").Selected = True
        Dim summary = "SELECT VariationSummaryQuantity FROM aVariationsSummary WHERE ChargeTypeID = 1 AND JobID = " & job
        Assert.Equal(4.0, CDbl(Sql(summary)(0)(0)))
        Delete(frm.dgVariations, 0)
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM aVariations WHERE JobID = " & job)(0)(0)))
        ' After the only variation is deleted, the Labour summary row still exists, with quantity
        ' 0.
        Assert.Equal(0.0, CDbl(Sql(summary)(0)(0)))
        frm.Close()

        ' With two variations each summary gets its own variation's hours, under its own number (3, the next, has none).
        For Each n In {1, 2}
            ' Variation 1 gets 2 x 1 + 1 = 3 hours and variation 2 gets 5, both as charge type 1.
            Run("INSERT INTO aVariations (VariationNumber, VariationDescription, VariationQuantity, ChargeTypeID, JobID) VALUES (" & n & ", 'V', " & (2 * n + 1) & ", 1, " & job & ")")
        Next
        frm = Open(job)
        frm.tbTabControls.Tabs("Variation Summary").Selected = True
        ' The summary rows, ordered by number, carry 3, 5 and 0, the last belonging to variation
        ' 3, which has no hours.
        Assert.Equal({3.0, 5.0, 0.0}, Sql(summary & " ORDER BY VariationSummaryNumber").Cast(Of DataRow).Select(Function(r) CDbl(r(0))))
        Assert.Equal({"Variation 1", "Variation 2", "Variation 3"}, frm.dgVariationSummary.Rows.Select(Function(r) CStr(r.Cells("VariationNumber").Value)))
        frm.Close()
    End Sub

    <Fact>
    Public Sub VariationMaterialsAddAndEdit()
        Dim job = MakeJob()
        Dim frm = Open(job)
        ' The supplier is picked by the name Steel Co but saved as its CompanyID.
        Type(frm.dgVariationMaterials, -1, "VariationMaterialPO", "PO7", "VariationMaterialSupplierID", "Steel Co", "VariationMaterialDD", "DD7",
             "VariationMaterialPart", "Pipe", "VariationMaterialHeatNo", "H1", "VariationMaterialHeatCert", "C1",
             "VariationMaterialQuantity", "3", "VariationMaterialCostEx", "20")
        Dim query = "SELECT VariationMaterialSupplierID, VariationMaterialDD, VariationMaterialPart, VaiationMaterialAmount, VariationMaterialCostInc, VariationMaterialQuantity FROM aVariationMaterials WHERE JobID = " & job
        Dim row = Sql(query)(0)
        Assert.Equal(supplier, CInt(row(0)))
        Assert.Equal({"DD7", "Pipe"}, {row(1), row(2)})
        ' Amount is quantity x cost ex, 3 x 20 = 60; cost inc is 20 with a tenth added, 22.
        Assert.Equal({60.0, 22.0}, {CDbl(row(3)), CDbl(row(4))})
        frm.Close()

        frm = Open(job)
        Type(frm.dgVariationMaterials, 0, "VariationMaterialQuantity", "5")
        ' Quantity 5 gives an amount of 5 x 20 = 100.
        Assert.Equal({100.0, 5.0}, {CDbl(Sql(query)(0)(3)), CDbl(Sql(query)(0)(5))})
        frm.Close()
    End Sub

    <Fact>
    Public Sub PurchasedPartReceivedAddsStockAndCannotBeDeleted()
        Dim job = MakeJob()
        Dim frm = Open(job)
        ' Two unreceived parts that differ only in heat number; the query orders by heat, so row 0
        ' is H1 and row 1 is H2.
        For Each heat In {"H1", "H2"}
            Type(frm.dgAdminParts, -1, "AdministrationPartSupplierID", "Steel Co", "PartID", "FL100", "AdministrationPartQty", "3",
                 "AdministrationPartCostEx", "20", "AdministrationPartHeatNo", heat, "AdministrationPartHeatCert", "HC")
        Next
        Dim query = "SELECT AdministrationPartAmount, AdministrationPartCostInc, PartID, AdministrationPartSupplierID, AdministrationPartIsReceived FROM AdministrationParts WHERE JobID = " & job & " ORDER BY AdministrationPartHeatNo"
        Dim row = Sql(query)(0)
        Assert.Equal({60.0, 22.0, part, supplier}, {CDbl(row(0)), CDbl(row(1)), CDbl(row(2)), CDbl(row(3))})
        frm.Close()

        frm = Open(job)
        Dim said As New List(Of String)
        ' Ticking received on H1 brings up one prompt, answered with OK, and the flag is saved.
        Ui.Answer(Sub() Type(frm.dgAdminParts, 0, "AdministrationPartIsReceived", True), Sub(box) said.Add(Press(box, "OK")))
        Assert.Equal({"Once part is received you can not edit it further. Do you want to proceed?"}, said)
        Assert.True(CBool(Sql(query)(0)(4)))
        ' Receiving H1 adds one inventory row for FL100, holding its quantity 3 and heat H1, with
        ' location, minimum and maximum all 0.
        Dim stock = Sql("SELECT InventoryQuantityOnHand, LocationID, InventoryMinimumLevel, InventoryMaximumLevel, InventoryHeatNo FROM aInventory WHERE PartID = " & part)
        Assert.Equal(1, stock.Count)
        Assert.Equal({3, 0, 0, 0}, {CInt(stock(0)(0)), CInt(stock(0)(1)), CInt(stock(0)(2)), CInt(stock(0)(3))})
        Assert.Equal("H1", stock(0)(4))
        frm.Close()

        frm = Open(job)
        ' A part not yet received takes an edit.
        Type(frm.dgAdminParts, 1, "AdministrationPartQty", "5")
        ' The amount divided by the cost ex of 20 gives back the new quantity, 100 / 20 = 5.
        Assert.Equal(5.0, CDbl(Sql(query)(1)("AdministrationPartAmount")) / 20)
        ' Deleting the received H1 part shows no prompt and leaves both rows, while the unreceived
        ' H2 part is deleted.
        Assert.Empty(Delete(frm.dgAdminParts, 0))
        Assert.Equal(2, Sql(query).Count)
        Delete(frm.dgAdminParts, 1)
        Assert.Equal(1, Sql(query).Count)
        frm.Close()
    End Sub

    <Fact>
    Public Sub GridNavigationShowsTheRow()
        Dim job = MakeJob()
        AddHours(job, "Cut", 1)
        AddHours(job, "Fit", 1)
        Dim frm = Open(job)
        frm.tbTabControls.Tabs("Work Hours").Selected = True
        Dim shown As New List(Of String)
        ' With two rows, Last, Previous, Next and First move the shown position to 2, 1, 2 and 1.
        For Each button In {frm.btnLast, frm.btnPrevious, frm.btnNext, frm.btnFirstRow}
            button.PerformClick()
            shown.Add(frm.txtRowIndex.Text)
        Next
        Assert.Equal({"2 of 2", "1 of 2", "2 of 2", "1 of 2"}, shown)
        frm.Close()
    End Sub

    <Fact>
    Public Sub ExportExcelWritesTheTabsGridAndExitCloses()
        Dim job = MakeJob()
        AddHours(job, "Grind", 1)
        Dim frm = Open(job)
        frm.tbTabControls.Tabs("Work Hours").Selected = True
        ' The export goes to a fixed temp file; the save dialog is answered with that path and the
        ' exported text must contain the work hour's task.
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "admin.xls")
        Ui.Answer(Sub() Ui.ClickItem(frm.UltraExplorerBar2, "Export Excel"), Sub(dialog) SaveAs(dialog, file))
        Assert.Contains("Grind", IO.File.ReadAllText(file))
        Assert.Equal("Grid Exported Successfully...", frm.lblMsg.Text)
        ' Exit disposes the form, so no Close is needed afterwards.
        Ui.ClickItem(frm.UltraExplorerBar2, "Exit")
        Assert.True(frm.IsDisposed)
    End Sub

End Class
