' Tests purchase orders through the app's forms, seeding data with direct SQL and
' clsDatabaseFunctions inserts. NewPart adds a part in category 152 and, when given an e-mail, a
' supplier company coded by the same text. NewOrder builds on it, creating an order with one line
' of 5 and linking the newest company as supplier. It leaves gOrderID set to the new order, which
' frmOrderEdit and the tests then use; MYOBTests calls NewOrder too. Tick and Press stand in for
' user input: Tick sets a check box cell and then calls a grid handler by name, and Press clicks a
' button by its caption. Results are read back from the tables or from grid rows.
Imports System.IO
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Purchasing: orders view and edit, parts/jobs/suppliers picked through the select forms,
''' receiving into stock, printing, pricing requests through the Outlook stand-in, the CSV form.
''' </summary>
<Collection("app")>
Public Class OrderTests

    Private Shared Function Rows(ByVal sql As String) As DataRowCollection
        Return clsDatabaseFunctions.SQLExecuteDataset(sql).Tables(0).Rows
    End Function

    ' A part (number n) and, with a supplier e-mail, a supplier named n; returns the PartID.
    Private Shared Function NewPart(ByVal n As String, Optional ByVal email As String = Nothing) As Long
        ' Every part gets PartCategoryID 152. The edit test inserts category 152 itself, as
        ' 'Pipe'.
        clsDatabaseFunctions.SQLExecuteNonQuery("INSERT INTO aParts (PartNumber, PartDescription, PartIsActive, PartCategoryID) VALUES ('" & n & "', 'Pipe " & n & "', 1, 152)")
        ' This is skipped only when email is Nothing. The company's code is n, its name is n
        ' followed by ' Steel', and its CompanyTypeID is 4.
        If email IsNot Nothing Then clsDatabaseFunctions.SQLExecuteNonQuery("INSERT INTO xCompanies (CompanyCode, CompanyName, CompanyIsActive, CompanyTypeID, CompanyEmail) VALUES ('" & n & "', '" & n & " Steel', 1, 4, '" & email & "')")
        ' The new PartID is read back by part number, taking the first matching row.
        Return CLng(Rows("SELECT PartID FROM aParts WHERE PartNumber = '" & n & "'")(0)(0))
    End Function

    ' An order with one line of 5 of part n, and the supplier n linked to it; gOrderID is set to it.
    Friend Shared Sub NewOrder(ByVal n As String, Optional ByVal email As String = "")
        ' email defaults to an empty string, not Nothing, so NewOrder always adds a supplier
        ' company, with an empty e-mail when none is given.
        Dim part As Long = NewPart(n, email)
        clsDatabaseFunctions.OrdersInsert("Order " & n, "PO-" & n, Now, 0, False)
        ' The order is found again by 'PO-n' and 'Order n', the same number and description it was
        ' inserted with.
        gOrderID = clsDatabaseFunctions.OrdersGetID("PO-" & n, "Order " & n)
        clsDatabaseFunctions.OrderPartsInsert(part, gOrderID, True, 5, 0, 0)
        ' The supplier linked is the company with the highest CompanyID, which is the one NewPart
        ' has just inserted as long as ids grow with each insert.
        clsDatabaseFunctions.OrderSuppliersInsert(gOrderID, CLng(Rows("SELECT MAX(CompanyID) FROM xCompanies")(0)(0)), False, "", False, Now, False, Now)
    End Sub

    ' Ticks a grid's "Select" check box as a user does: the value, then the grid's CellChange handler.
    Private Shared Sub Tick(ByVal frm As Form, ByVal grid As UltraGrid, ByVal row As Integer, Optional ByVal handler As String = "dg_CellChange", Optional ByVal ticked As Boolean = True)
        ' Setting the value does not run the form's code, so the named handler is then invoked
        ' with CellEventArgs for that cell. Passing handler "" changes only the value.
        Dim cell As UltraGridCell = grid.Rows(row).Cells("CheckBoxColumn")
        cell.Value = ticked
        If handler <> "" Then Ui.Invoke(frm, handler, grid, New CellEventArgs(cell))
    End Sub

    Private Shared Sub Press(ByVal frm As Form, ByVal text As String)
        ' Captions are compared with '&' removed, so "Yes" matches "&Yes". First throws if no
        ' button matches.
        frm.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = text).PerformClick()
    End Sub

    <Fact>
    Public Sub OrdersViewSearchesReceivesIntoStockAndPrints()
        NewOrder("R-151")
        Dim order As Long = gOrderID
        Dim frm As frmOrdersView = Ui.Open(Of frmOrdersView)()
        frm.txtOrderNumber.Text = "PO-R-151"
        frm.btnSearch.PerformClick()
        Assert.Equal(1, frm.dg.Rows.Count)
        Assert.Equal("Order R-151", frm.dg.Rows(0).Cells("OrderDescription").Value)
        ' The master grid's DataSource is a DataSet whose 'Details' table holds the order lines,
        ' with a 'Part Number' column.
        Assert.Equal("R-151", CType(frm.dg.DataSource, DataSet).Tables("Details").Rows(0)("Part Number"))

        ' A ticked line is received once: its stock row is added, and a second receive adds nothing.
        For i As Integer = 1 To 2
            ' The order row is made active again before each Receive Order click, on both passes.
            frm.dg.ActiveRow = frm.dg.Rows(0)
            Ui.Answer(Sub() Ui.ClickItem(frm.UltraExplorerBar1, "Receive Order"),
                      Sub(r)
                          ' Ticks the first line without calling a handler, then clicks Receive.
                          Tick(r, CType(r, frmReceiveOrder).dg, 0, "")
                          Ui.ClickItem(CType(r, frmReceiveOrder).UltraExplorerBar1, "Receive")
                      End Sub)
        Next
        ' After two receives there must be one inventory row with 5 on hand, and the line's
        ' received quantity must be 5, not 10.
        Dim stock As DataRowCollection = Rows("SELECT i.InventoryQuantityOnHand FROM aInventory i JOIN aParts p ON i.PartID = p.PartID WHERE p.PartNumber = 'R-151'")
        Assert.Equal(1, stock.Count)
        Assert.Equal(5, CInt(stock(0)(0)))
        Assert.Equal(5, CInt(Rows("SELECT OrderPartReceiveQuantity FROM aOrderParts WHERE OrderID = " & order)(0)(0)))

        Dim report As String = Nothing
        frm.dg.ActiveRow = frm.dg.Rows(0)
        ' The viewer's Text is expected to contain the report name and a 'number | description |
        ' quantity' line for the order.
        Ui.Answer(Sub() Ui.ClickItem(frm.UltraExplorerBar1, "Print Order"), Sub(v) report = CType(v, frmReportViewer).CrystalReportViewer1.Text)
        Assert.Contains("rptOrderReport", report)
        Assert.Contains("R-151 | Pipe R-151 | 5", report)
        frm.Close()
    End Sub

    ''' <summary>The lines below are those of the order selected above, and none with no order.</summary>
    <Fact>
    Public Sub OrdersViewShowsTheSelectedOrdersLines()
        NewOrder("V1-151") : NewOrder("V2-151")
        Dim frm As frmOrdersView = Ui.Open(Of frmOrdersView)()
        frm.txtOrderNumber.Text = "PO-V"
        frm.btnSearch.PerformClick()
        ' The lines pane is the last DataGridView among the master grid's child controls.
        Dim lines As DataGridView = frm.dg.Controls.OfType(Of DataGridView)().Last()
        For Each n As String In {"V2-151", "V1-151"}
            frm.dg.ActiveRow = frm.dg.Rows.First(Function(r) CStr(r.Cells("OrderNumber").Value) = "PO-" & n)
            ' DoEvents lets queued messages from the ActiveRow change reach the lines pane before
            ' it is read.
            Application.DoEvents()
            Assert.Equal({n}, lines.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Part Number").Value)))
        Next
        ' A search that finds no order leaves the lines pane with the lines' columns and no rows.
        frm.txtOrderNumber.Text = "PO-NONE"
        frm.btnSearch.PerformClick()
        Application.DoEvents()
        Assert.Equal(0, frm.dg.Rows.Count)
        Assert.Empty(lines.Rows.Cast(Of DataGridViewRow)())
        ' Even with no rows, the pane keeps its four bound columns, checked by DataPropertyName.
        Assert.Equal({"OrderID", "DetailID", "Part Number", "Quantity"}, lines.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.DataPropertyName))
        frm.Close()
    End Sub

    <Fact>
    Public Sub OrderEditBuildsAnOrderFromPartsJobsAndSuppliers()
        clsDatabaseFunctions.SQLExecuteNonQuery("INSERT INTO aPartCategories (PartCategoryID, PartCategoryDescription) VALUES (152, 'Pipe')")
        Dim part As Long = NewPart("E-152", "buy@e152.example")
        Dim quoted As Long = NewPart("Q-152")
        ' A job with StatusID 1 and CompanyID 1 gets one section, and the quoted material (12 of
        ' Q-152) is attached to that section.
        clsDatabaseFunctions.SQLExecuteNonQuery("INSERT INTO aJobs (JobNumber, JobDescription, StatusID, CompanyID) VALUES ('J-152', 'Tank', 1, 1)")
        Dim job As Long = CLng(Rows("SELECT JobID FROM aJobs WHERE JobNumber = 'J-152'")(0)(0))
        clsDatabaseFunctions.SQLExecuteNonQuery("INSERT INTO aJobSections (JobID, JobSectionDescription) VALUES (" & job & ", 'Tank')")
        clsDatabaseFunctions.QuoteMaterialsInsert(quoted, 12, 0, 0, 0, 0, "", 0, CLng(Rows("SELECT JobSectionID FROM aJobSections WHERE JobID = " & job)(0)(0)))

        ' gOrderID is reset before the form opens. After Save, gOrderID must equal the id found by
        ' the typed number and description, and be above 0.
        gOrderID = 0
        Dim frm As frmOrderEdit = Ui.Open(Of frmOrderEdit)()
        frm.txtNumber.Text = "PO-152"
        frm.txtDescription.Text = "Order 152"
        Ui.ClickItem(frm.UltraExplorerBar1, "Save")
        Assert.Equal(gOrderID, clsDatabaseFunctions.OrdersGetID("PO-152", "Order 152"))
        Assert.True(gOrderID > 0)

        Ui.Answer(Sub() Ui.ClickItem(frm.UltraExplorerBar1, "Select Parts"),
                  Sub(s)
                      Dim ps As frmPartsSelect = CType(s, frmPartsSelect)
                      ps.txtNumber.Text = "E-152"
                      ps.btnSearch.PerformClick()
                      Tick(ps, ps.dg, 0)
                      Ui.ClickItem(ps.UltraExplorerBar1, "Select")
                  End Sub)
        ' The job's quoted material comes in at its quoted quantity once the import is answered Yes.
        Ui.Answer(Sub() Ui.ClickItem(frm.UltraExplorerBar1, "Select Jobs"),
                  Sub(s)
                      ' Select Jobs opens frmJobsSelect and then a question box. The lambda tells
                      ' them apart by type and answers the box Yes.
                      If TypeOf s Is frmJobsSelect Then
                          Dim js As frmJobsSelect = CType(s, frmJobsSelect)
                          js.txtNumber.Text = "J-152"
                          js.btnSearch.PerformClick()
                          Tick(js, js.dg, 0)
                          Ui.ClickItem(js.UltraExplorerBar1, "Select")
                      Else
                          Press(s, "Yes")
                      End If
                  End Sub)
        ' A supplier ticked and then unticked is not taken.
        For Each untick In {True, False}
            Ui.Answer(Sub() Ui.ClickItem(frm.UltraExplorerBar1, "Select Suppliers"),
                      Sub(s)
                          Dim ss As frmSuppliersSelect = CType(s, frmSuppliersSelect)
                          ss.txtDescription.Text = "E-152"
                          ss.btnSearch.PerformClick()
                          Tick(ss, ss.dg, 0)
                          ' On the first pass the supplier is ticked and then unticked, both
                          ' through dg_CellChange, and no supplier row may appear. The second pass
                          ' only ticks, and one row must appear.
                          If untick Then Tick(ss, ss.dg, 0, "dg_CellChange", False)
                          Ui.ClickItem(ss.UltraExplorerBar1, "Select")
                      End Sub)
            Assert.Equal(If(untick, 0, 1), frm.dgSuppliers.Rows.Count)
        Next
        ' Ordered by OrderPartID: the part picked directly comes first at quantity 1, then the
        ' job's quoted part at 12.
        Dim lines As DataRowCollection = Rows("SELECT PartID, OrderPartQuantity FROM aOrderParts WHERE OrderID = " & gOrderID & " ORDER BY OrderPartID")
        Assert.Equal({part, quoted}, lines.Cast(Of DataRow).Select(Function(r) CLng(r(0))))
        Assert.Equal({1.0, 12.0}, lines.Cast(Of DataRow).Select(Function(r) CDbl(r(1))))
        Assert.Equal(job, CLng(Rows("SELECT JobID FROM aOrderJobs WHERE OrderID = " & gOrderID)(0)(0)))
        Assert.Equal("buy@e152.example", frm.dgSuppliers.Rows(0).Cells("CompanyEmail").Value)

        ' A quantity typed into a line is saved; a deleted line is removed.
        Dim qty As UltraGridCell = frm.dgParts.Rows(0).Cells("OrderPartQuantity")
        ' The new value is set on the current cell of the first DataGridView among dgParts' child
        ' controls, and DoEvents lets it reach the save.
        qty.Activate()
        frm.dgParts.Controls.OfType(Of DataGridView)().First().CurrentCell.Value = 7.0
        Application.DoEvents()
        frm.dgParts.ActiveRow = frm.dgParts.Rows(1)
        ' Delete(False) removes the row without the grid's confirmation prompt. The table is then
        ' expected to hold only the first line, at 7.
        frm.dgParts.Rows(1).Delete(False)
        lines = Rows("SELECT PartID, OrderPartQuantity FROM aOrderParts WHERE OrderID = " & gOrderID)
        Assert.Equal(1, lines.Count)
        Assert.Equal(7.0, CDbl(lines(0)(1)))
        ' A part quantity is kept as typed, fractions too.
        frm.dgParts.Rows(0).Cells("OrderPartQuantity").Activate()
        frm.dgParts.Controls.OfType(Of DataGridView)().First().CurrentCell.Value = 2.5
        Application.DoEvents()
        ' Reading back exactly 2.5 shows the saved quantity is not rounded to a whole number.
        Assert.Equal(2.5, CDbl(Rows("SELECT OrderPartQuantity FROM aOrderParts WHERE OrderID = " & gOrderID)(0)(0)))
        frm.Close()
    End Sub

    <Fact>
    Public Sub SendToMYOBWithoutATickedSupplierSendsNothing()
        ' No supplier row is ticked here, unlike the send test in MYOBTests, so Send To must
        ' answer with the no-supplier message.
        NewOrder("M-153")
        Dim frm As frmOrderEdit = Ui.Open(Of frmOrderEdit)()
        Dim message As String = Nothing
        Ui.Answer(Sub() Ui.ClickItem(frm.UltraExplorerBar1, "Send To"), Sub(box) message = Ui.MessageText(box))
        Assert.Equal("You have not selected a supplier from the list", message)
        frm.Close()
    End Sub

    <Fact>
    Public Sub RequestPricingMailsTheSuppliersThePdf()
        ' A new folder for each run, set through the OutlookOutbox setting, so the single .eml
        ' file and the PDF found below come from this test.
        Dim outbox As String = Path.Combine(Path.GetTempPath(), "outbox-" & Guid.NewGuid().ToString("N"))
        DatabaseFixture.SetAppSetting("OutlookOutbox", outbox)
        NewOrder("P-154", "sales@p154.example")
        Dim frm As frmOrderEdit = Ui.Open(Of frmOrderEdit)()
        Dim bcc As String = Nothing
        Ui.Answer(Sub() Ui.ClickItem(frm.UltraExplorerBar1, "Request Pricing"),
                  Sub(s)
                      If TypeOf s Is frmRequestPricing Then
                          ' The Bcc box is read before the e-mail button is clicked. Other windows
                          ' opened by the click are left unhandled.
                          bcc = CType(s, frmRequestPricing).txtBBC.Text
                          CType(s, frmRequestPricing).btnEmail.PerformClick()
                      End If
                  End Sub)
        frm.Close()
        Assert.Equal("sales@p154.example", bcc)
        Dim mail As String = File.ReadAllText(Directory.GetFiles(outbox, "*.eml").Single())
        Assert.Contains("Bcc: sales@p154.example", mail)
        Assert.Contains("Subject: Request Pricing", mail)
        ' The PDF is searched by file name in every subfolder of the outbox, and its text must
        ' begin with the '%PDF' header.
        Dim pdf As String = Directory.GetFiles(outbox, "Northwind Metals.pdf", SearchOption.AllDirectories).Single()
        Assert.StartsWith("%PDF", File.ReadAllText(pdf))
    End Sub

    <Fact>
    Public Sub ImportCSVPicksAFile()
        Dim csv As String = Path.Combine(Path.GetTempPath(), "parts-155.csv")
        File.WriteAllText(csv, "a,b")
        Dim frm As frmImportCSV = Ui.Open(Of frmImportCSV)()
        Ui.Answer(Sub() frm.btnBrowse.PerformClick(),
                  Sub(d)
                      ' The path is typed into the dialog's second ComboBox, then its Open button
                      ' is pressed through Press.
                      d.Controls.OfType(Of ComboBox)().ElementAt(1).Text = csv
                      Press(d, "Open")
                  End Sub)
        Assert.Equal(csv, frm.txtFilePath.Text)
        frm.Close()
    End Sub

    ''' <summary>A new order with the number and description of an earlier one is saved again as itself.</summary>
    <Fact>
    Public Sub SavedOrderStaysOnTheNewOrder()
        NewOrder("S-156")
        ' Reset so the form opens as a new order, then given the same number and description as
        ' the order NewOrder created.
        gOrderID = 0
        Dim frm As frmOrderEdit = Ui.Open(Of frmOrderEdit)()
        frm.txtNumber.Text = "PO-S-156"
        frm.txtDescription.Text = "Order S-156"
        Ui.ClickItem(frm.UltraExplorerBar1, "Save")
        frm.txtDescription.Text = "Order S-156 again"
        Ui.ClickItem(frm.UltraExplorerBar1, "Save")
        frm.Close()
        ' Two rows are expected, in OrderID order: the earlier order keeps its description and the
        ' new one holds the edited text. So the second Save updates the new order, not the earlier
        ' one with the same number.
        Assert.Equal({"Order S-156", "Order S-156 again"}, Rows("SELECT OrderDescription FROM aOrders WHERE OrderNumber = 'PO-S-156' ORDER BY OrderID").Cast(Of DataRow).Select(Function(r) CStr(r(0))))
    End Sub

End Class
