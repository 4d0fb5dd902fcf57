Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl

''' <summary>
''' Typing into a grid as a user does: the add-row, a cell edit, leaving the row, deleting it.
''' </summary>
Friend Module GridUser

    Function View(ByVal grid As Control) As DataGridView
        Return grid.Controls.OfType(Of DataGridView)().First()
    End Function

    Function Sql(ByVal query As String) As DataRowCollection
        Return clsDatabaseFunctions.SQLExecuteDataset(query).Tables(0).Rows
    End Function

    Sub Run(ByVal query As String)
        clsDatabaseFunctions.SQLExecuteNonQuery(query)
    End Sub

    ''' <summary>Shows the grid's tab, types "column", value pairs into a row (-1: a new one from the
    ''' add-row; a value-list cell is picked from its drop-down) and leaves the row.</summary>
    Sub Type(ByVal grid As UltraGrid, ByVal row As Integer, ParamArray pairs() As Object)
        Dim v = View(grid)
        Dim page As Control = grid
        Do Until page Is Nothing OrElse TypeOf page Is UltraTabPageControl
            page = page.Parent
        Loop
        If page IsNot Nothing Then CType(page, UltraTabPageControl).Tab.Selected = True : Application.DoEvents()
        If row < 0 Then grid.AddNewRow() : Application.DoEvents() : row = v.CurrentCell.RowIndex : v.EndEdit() : Application.DoEvents()
        For i = 0 To pairs.Length - 1 Step 2
            Dim key = CStr(pairs(i))
            Dim col = v.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.DataPropertyName = key OrElse c.Name = key)
            v.CurrentCell = v.Rows(row).Cells(col.Index)
            If TypeOf v.CurrentCell Is DataGridViewTextBoxCell Then
                v.BeginEdit(True)
                Application.DoEvents()
                Dim list = grid.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.Visible)
                If list Is Nothing Then
                    v.EditingControl.Text = CStr(pairs(i + 1))
                    v.EndEdit()
                Else
                    list.SelectedIndex = list.Items.IndexOf(pairs(i + 1))
                    Ui.Invoke(list, "OnSelectionChangeCommitted", EventArgs.Empty)
                End If
            Else
                v.CurrentCell.Value = pairs(i + 1)
                v.EndEdit()
            End If
            Application.DoEvents()
        Next
        v.CurrentCell = Nothing
        Application.DoEvents()
    End Sub

    ''' <summary>Deletes a row as the Delete key does, answering the prompt (and any message) with Yes.</summary>
    Function Delete(ByVal grid As UltraGrid, ByVal row As Integer) As List(Of String)
        Dim said As New List(Of String)
        grid.ActiveRow = grid.Rows(row)
        Ui.Answer(Sub() grid.Rows(row).Delete(), Sub(frm) said.Add(Press(frm, "Yes")))
        Application.DoEvents()
        Return said
    End Function

    ''' <summary>Answers a save dialog with a file name.</summary>
    Sub SaveAs(ByVal dialog As Form, ByVal file As String)
        IO.File.Delete(file)
        dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = file
        dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
    End Sub

    ''' <summary>Clicks a message box button; gives the message.</summary>
    Function Press(ByVal frm As Form, ByVal button As String) As String
        Dim text = Ui.MessageText(frm)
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

    Public Sub New()
        ' A supplier and a part for the supplier and part lists.
        If CInt(Sql("SELECT COUNT(*) FROM aParts WHERE PartID = 1290")(0)(0)) > 0 Then Return
        Run("INSERT INTO xCompanies (CompanyID, CompanyCode, CompanyName, CompanyTypeID, CompanyIsActive) VALUES (1290, 'S1290', 'Steel Co', 4, 1)")
        Run("INSERT INTO aPartCategories (PartCategoryID, PartCategoryDescription) VALUES (1290, 'Flanges')")
        Run("INSERT INTO aParts (PartID, PartNumber, PartDescription, PartIsActive, PartCategoryID) VALUES (1290, 'FL100', 'Flange 100', 1, 1290)")
    End Sub

    ''' <summary>A job of Acme Mining, chosen as frmJobView leaves it for frmJobEdit (gJobID).</summary>
    Private Shared Sub MakeJob(ByVal n As Integer)
        If CInt(Sql("SELECT COUNT(*) FROM aJobs WHERE JobID = " & n)(0)(0)) = 0 Then
            Run("INSERT INTO xCompanies (CompanyID, CompanyCode, CompanyName, CompanyTypeID, CompanyIsActive) VALUES (" & n & ", 'C" & n & "', 'Acme Mining', 2, 1)")
            Run("INSERT INTO aJobs (JobID, JobNumber, JobDescription, CompanyID) VALUES (" & n & ", 'R" & n & "', 'Pipe rack', " & n & ")")
        End If
        gJobID = n
    End Sub

    Private Shared Function Open(ByVal n As Integer) As frmAdministration
        MakeJob(n)
        Return Ui.Open(Of frmAdministration)()
    End Function

    <Fact>
    Public Sub AdministrationFromJobEditShowsTheJobAndSeedsSummaries()
        MakeJob(1201)
        gScreenX = 1024 : gScreenY = 768 ' as the start-up sets them
        Dim job = Ui.Open(Of frmJobEdit)()
        Dim shown As New List(Of String)
        Ui.Answer(Sub() Ui.ClickItem(job.UltraExplorerBar1, "Administration"),
                  Sub(f)
                      Try
                          Dim frm = CType(f, frmAdministration)
                          shown.AddRange({frm.lblJobNumber.Text, frm.lblCustomer.Text, frm.lblTotalWork.Text, CStr(frm.dgHydroSummary.Rows.Count),
                                          CStr(frm.dgHydroSummary.Rows(0).Cells(1).Value)})
                      Finally
                          f.Close()
                      End Try
                  End Sub)
        job.Close()
        Assert.Equal({"Job Number : R1201", "Customer : Acme Mining", "Total (ex gst) = $0.00", "1", "Hydro Test"}, shown)
        Assert.Equal(Sql("SELECT COUNT(*) FROM aChargeType")(0)(0), Sql("SELECT COUNT(*) FROM aWorkSummary WHERE JobID = 1201")(0)(0))
    End Sub

    <Fact>
    Public Sub HydroHoursAddEditDeleteAndSummary()
        Dim frm = Open(1202)
        Type(frm.dgHydroHours, -1, "HydroHourTask", "Pressure test", "HydroHourQuantity", "5", "Type", "Hydro Test")
        Dim row = Sql("SELECT HydroHourTask, HydroHourQuantity, ChargeTypeID FROM aHydroHours WHERE JobID = 1202")
        Assert.Equal(1, row.Count)
        Assert.Equal("Pressure test", row(0)(0))
        Assert.Equal(5.0, CDbl(row(0)(1)))
        Assert.Equal(3, CInt(row(0)(2)))
        frm.Close()

        frm = Open(1202)
        Type(frm.dgHydroHours, 0, "HydroHourQuantity", "7")
        Assert.Equal(7.0, CDbl(Sql("SELECT HydroHourQuantity FROM aHydroHours WHERE JobID = 1202")(0)(0)))
        frm.tbTabControls.SelectedTab = frm.tbTabControls.Tabs("Hydro Summary")
        Assert.Equal(7.0, CDbl(frm.dgHydroSummary.Rows(0).Cells(4).Value))
        Delete(frm.dgHydroHours, 0)
        Assert.Equal(0, Sql("SELECT COUNT(*) FROM aHydroHours WHERE JobID = 1202")(0)(0))
        frm.Close()
    End Sub

    <Fact>
    Public Sub ClientSupplyAddAndEditKeepsThePartNumber()
        Dim frm = Open(1203)
        Type(frm.dgClientSupply, -1, "ClientSupplySupplier", "Acme Mining", "ClientSupplyDeliveryDocket", "DD1", "ClientSupplyInvoiceNo", "INV1",
             "ClientSupplyQuantity", "4", "ClientSupplyPartDescription", "Elbow", "ClientSupplyHeatNumber", "H7", "ClientSupplyQuantityUsed", "1")
        Dim row = Sql("SELECT ClientSupplySupplier, ClientSupplyDeliveryDocket, ClientSupplyInvoiceNo, ClientSupplyPartDescription, ClientSupplyHeatNumber, ClientSupplyQuantity, ClientSupplyQuantityUsed FROM aClientSupply WHERE JobID = 1203")(0)
        Assert.Equal({"Acme Mining", "DD1", "INV1", "Elbow", "H7"}, {row(0), row(1), row(2), row(3), row(4)})
        Assert.Equal({4.0, 1.0}, {CDbl(row(5)), CDbl(row(6))})
        frm.Close()

        Run("UPDATE aClientSupply SET ClientSupplyPartNumber = 'EL50' WHERE JobID = 1203")
        frm = Open(1203)
        Type(frm.dgClientSupply, 0, "ClientSupplyQuantityUsed", "2")
        row = Sql("SELECT ClientSupplyPartNumber, ClientSupplyQuantityUsed FROM aClientSupply WHERE JobID = 1203")(0)
        Assert.Equal("EL50", row(0))
        Assert.Equal(2.0, CDbl(row(1)))
        frm.Close()
    End Sub

    <Fact>
    Public Sub WorkHoursAddEditDelete()
        Dim frm = Open(1204)
        Type(frm.dgWorkHours, -1, "WorkHourTask", "Cut spools", "WorkHourQuantity", "6", "Type", "Labour")
        Dim row = Sql("SELECT WorkHourTask, WorkHourQuantity, ChargeTypeID FROM aWorkHours WHERE JobID = 1204")(0)
        Assert.Equal("Cut spools", row(0))
        Assert.Equal(6.0, CDbl(row(1)))
        Assert.Equal(1, CInt(row(2)))
        frm.Close()

        frm = Open(1204)
        Type(frm.dgWorkHours, 0, "WorkHourQuantity", "8")
        Assert.Equal(8.0, CDbl(Sql("SELECT WorkHourQuantity FROM aWorkHours WHERE JobID = 1204")(0)(0)))
        Delete(frm.dgWorkHours, 0)
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM aWorkHours WHERE JobID = 1204")(0)(0)))
        frm.Close()
    End Sub

    <Fact>
    Public Sub WorkSummaryRecomputesHoursAndRatesGiveVariance()
        Run("INSERT INTO aWorkHours (WorkHourDate, WorkHourTask, WorkHourQuantity, ChargeTypeID, JobID, WorkHourName) VALUES ('2024-01-02', 'Weld', 12, 1, 1205, '0')")
        Dim frm = Open(1205)
        frm.tbTabControls.Tabs("Work Hours").Selected = True
        frm.tbTabControls.Tabs("Work Hours Summary").Selected = True
        Dim labour = frm.dgWorkHoursSummary.Rows.First(Function(r) CStr(r.Cells(1).Value) = "Labour")
        Assert.Equal(12.0, CDbl(labour.Cells(4).Value))
        Type(frm.dgWorkHoursSummary, labour.Index, "WorkSummaryCharge", "50", "WorkSummaryQuotedUnit", "10")
        ' Variance = quoted - hours; total = charge x hours; variance ($) = charge x variance.
        Dim row = Sql("SELECT WorkSummaryVariance, WorkSummaryTotal, WorkSummaryVarianceTotal FROM aWorkSummary WHERE JobID = 1205 AND ChargeTypeID = 1")(0)
        Assert.Equal({-2.0, 600.0, -100.0}, {CDbl(row(0)), CDbl(row(1)), CDbl(row(2))})
        Assert.Equal(System.Drawing.Color.Red, labour.Cells(6).Appearance.ForeColor)
        Assert.Equal("Total (ex gst) = $600.00", frm.lblTotalWork.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub VariationsAddEditDeleteAndSummary()
        Dim frm = Open(1206)
        Type(frm.dgVariations, -1, "VariationDescription", "Extra bracing", "VariationQuantity", "3", "ChargeTypeDescription", "Labour")
        Dim row = Sql("SELECT VariationNumber, VariationDescription, VariationQuantity, ChargeTypeID FROM aVariations WHERE JobID = 1206")(0)
        Assert.Equal(1, CInt(row(0)))
        Assert.Equal("Extra bracing", row(1))
        Assert.Equal({3.0, 1.0}, {CDbl(row(2)), CDbl(row(3))})
        frm.Close()

        frm = Open(1206)
        Type(frm.dgVariations, 0, "VariationQuantity", "4")
        frm.tbTabControls.SelectedTab = frm.tbTabControls.Tabs("Variation Summary")
        Const summary As String = "SELECT VariationSummaryQuantity FROM aVariationsSummary WHERE JobID = 1206 AND ChargeTypeID = 1"
        Assert.Equal(4.0, CDbl(Sql(summary)(0)(0)))
        Delete(frm.dgVariations, 0)
        Assert.Equal(0, CInt(Sql("SELECT COUNT(*) FROM aVariations WHERE JobID = 1206")(0)(0)))
        Assert.Equal(0.0, CDbl(Sql(summary)(0)(0)))
        frm.Close()
    End Sub

    <Fact>
    Public Sub VariationMaterialsAddAndEdit()
        Dim frm = Open(1207)
        Type(frm.dgVariationMaterials, -1, "VariationMaterialPO", "PO7", "VariationMaterialSupplierID", "Steel Co", "VariationMaterialDD", "DD7",
             "VariationMaterialPart", "Pipe", "VariationMaterialHeatNo", "H1", "VariationMaterialHeatCert", "C1",
             "VariationMaterialQuantity", "3", "VariationMaterialCostEx", "20")
        Const query As String = "SELECT VariationMaterialSupplierID, VariationMaterialDD, VariationMaterialPart, VaiationMaterialAmount, VariationMaterialCostInc, VariationMaterialQuantity FROM aVariationMaterials WHERE JobID = 1207"
        Dim row = Sql(query)(0)
        Assert.Equal(1290, CInt(row(0)))
        Assert.Equal({"DD7", "Pipe"}, {row(1), row(2)})
        Assert.Equal({60.0, 22.0}, {CDbl(row(3)), CDbl(row(4))})
        frm.Close()

        frm = Open(1207)
        Type(frm.dgVariationMaterials, 0, "VariationMaterialQuantity", "5")
        Assert.Equal({100.0, 5.0}, {CDbl(Sql(query)(0)(3)), CDbl(Sql(query)(0)(5))})
        frm.Close()
    End Sub

    <Fact>
    Public Sub PurchasedPartReceivedAddsStockAndCannotBeDeleted()
        Dim frm = Open(1208)
        For Each heat In {"H1", "H2"}
            Type(frm.dgAdminParts, -1, "AdministrationPartSupplierID", "Steel Co", "PartID", "FL100", "AdministrationPartQty", "3",
                 "AdministrationPartCostEx", "20", "AdministrationPartHeatNo", heat, "AdministrationPartHeatCert", "HC")
        Next
        Const query As String = "SELECT AdministrationPartAmount, AdministrationPartCostInc, PartID, AdministrationPartSupplierID, AdministrationPartIsReceived FROM AdministrationParts WHERE JobID = 1208 ORDER BY AdministrationPartHeatNo"
        Dim row = Sql(query)(0)
        Assert.Equal({60.0, 22.0, 1290.0, 1290.0}, {CDbl(row(0)), CDbl(row(1)), CDbl(row(2)), CDbl(row(3))})
        frm.Close()

        frm = Open(1208)
        Dim said As New List(Of String)
        Ui.Answer(Sub() Type(frm.dgAdminParts, 0, "AdministrationPartIsReceived", True), Sub(box) said.Add(Press(box, "OK")))
        Assert.Equal({"Once part is received you can not edit it further. Do you want to proceed?"}, said)
        Assert.True(CBool(Sql(query)(0)(4)))
        Dim stock = Sql("SELECT InventoryQuantityOnHand, InventoryHeatNo, LocationID, InventoryMinimumLevel, InventoryMaximumLevel FROM aInventory WHERE PartID = 1290")
        Assert.Equal(1, stock.Count)
        Assert.Equal({3, 0, 0, 0}, {CInt(stock(0)(0)), CInt(stock(0)(2)), CInt(stock(0)(3)), CInt(stock(0)(4))})
        Assert.Equal("H1", stock(0)(1))
        frm.Close()

        frm = Open(1208)
        Assert.Empty(Delete(frm.dgAdminParts, 0))
        Assert.Equal(2, Sql(query).Count)
        Delete(frm.dgAdminParts, 1)
        Assert.Equal(1, Sql(query).Count)
        frm.Close()
    End Sub

    <Fact>
    Public Sub GridNavigationShowsTheRow()
        For Each task In {"Cut", "Fit"}
            Run("INSERT INTO aWorkHours (WorkHourDate, WorkHourTask, WorkHourQuantity, ChargeTypeID, JobID, WorkHourName) VALUES ('2024-01-02', '" & task & "', 1, 1, 1209, '0')")
        Next
        Dim frm = Open(1209)
        frm.tbTabControls.Tabs("Work Hours").Selected = True
        Dim shown As New List(Of String)
        For Each button In {frm.btnLast, frm.btnPrevious, frm.btnNext, frm.btnFirstRow}
            button.PerformClick()
            shown.Add(frm.txtRowIndex.Text)
        Next
        Assert.Equal({"2 of 2", "1 of 2", "2 of 2", "1 of 2"}, shown)
        frm.Close()
    End Sub

    <Fact>
    Public Sub ExportExcelWritesTheTabsGridAndExitCloses()
        Run("INSERT INTO aWorkHours (WorkHourDate, WorkHourTask, WorkHourQuantity, ChargeTypeID, JobID, WorkHourName) VALUES ('2024-01-02', 'Grind', 1, 1, 1210, '0')")
        Dim frm = Open(1210)
        frm.tbTabControls.Tabs("Work Hours").Selected = True
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "admin1210.xls")
        Ui.Answer(Sub() Ui.ClickItem(frm.UltraExplorerBar2, "Export Excel"), Sub(dialog) SaveAs(dialog, file))
        Assert.Contains("Grind", IO.File.ReadAllText(file))
        Assert.Equal("Grid Exported Successfully...", frm.lblMsg.Text)
        Ui.ClickItem(frm.UltraExplorerBar2, "Exit")
        Assert.True(frm.IsDisposed)
    End Sub

End Class
