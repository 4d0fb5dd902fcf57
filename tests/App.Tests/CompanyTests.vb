Imports System.IO
Imports Infragistics.Win.UltraWinExplorerBar

''' <summary>
''' Companies, contacts and addresses (jobs 39-42, 53-58, 62-85) from the main window.
''' </summary>
<Collection("app")>
Public Class CompanyTests

    Public Sub New()
        DatabaseFixture.SetAppSetting("DefaultPicturePath", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "cross.jpg"))
    End Sub

    ''' <summary>Clicks the main window's item and hands the form it opens to use.</summary>
    Private Shared Sub FromMain(ByVal item As String, ByVal use As Action(Of Form))
        Dim main As frmMain = Ui.Open(Of frmMain)()
        Ui.Answer(Sub() Ui.ClickItem(main.UltraExplorerBar1, item), use)
        main.Close()
    End Sub

    ''' <summary>Clicks an explorer bar item of a group; the form it opens is handed to use.</summary>
    Private Shared Sub Click(ByVal bar As UltraExplorerBar, ByVal group As String, ByVal item As String, Optional ByVal use As Action(Of Form) = Nothing)
        Dim button As Button = bar.Controls.OfType(Of Button)().First(Function(b) b.Text = item AndAlso CType(b.Tag, UltraExplorerBarItem).Group.Text = group)
        Ui.Answer(Sub() button.PerformClick(), If(use, Sub(frm) Return))
    End Sub

    ''' <summary>Clicks a button; the form it opens (a message box too) is handed to use.</summary>
    Private Shared Sub Press(ByVal button As Button, Optional ByVal use As Action(Of Form) = Nothing)
        Ui.Answer(Sub() button.PerformClick(), If(use, Sub(frm) Return))
    End Sub

    ''' <summary>Answers a message box with the button showing text.</summary>
    Private Shared Sub Reply(ByVal box As Form, ByVal text As String)
        box.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = text).PerformClick()
    End Sub

    Private Shared Function Rows(ByVal sql As String) As DataRowCollection
        Return clsDatabaseFunctions.SQLExecuteDataset(sql).Tables(0).Rows
    End Function

    Private Shared Sub FillCompany(ByVal frm As Form, ByVal code As String, ByVal name As String)
        Dim edit As frmCompanyEdit = CType(frm, frmCompanyEdit)
        edit.txtCode.Text = code
        edit.txtName.Text = name
        Click(edit.UltraExplorerBar1, "Company", "Save")
    End Sub

    <Fact>
    Public Sub CustomersAddSearchEditAndDeactivate()
        FromMain("Customers",
            Sub(frm)
                Dim view As frmCompanyView = CType(frm, frmCompanyView)
                Click(view.UltraExplorerBar2, "Company", "Insert", Sub(edit) FillCompany(edit, "BRG", "Bridge Builders"))
                view.txtName.Text = "Bridge"
                view.btnSearch.PerformClick()
                Assert.Equal("BRG", view.dg.Rows.Single().Cells("CompanyCode").Value)
                Assert.Equal("Customers", view.dg.Rows(0).Cells("CompanyTypeName").Value)

                view.dg.ActiveRow = view.dg.Rows(0)
                Click(view.UltraExplorerBar2, "Company", "Update",
                      Sub(edit)
                          Assert.Equal("Bridge Builders", CType(edit, frmCompanyEdit).txtName.Text)
                          FillCompany(edit, "BRG", "Bridge Builders Pty")
                      End Sub)
                Assert.Equal("Bridge Builders Pty", view.dg.Rows.Single().Cells("CompanyName").Value)

                view.dg.ActiveRow = view.dg.Rows(0)
                Click(view.UltraExplorerBar2, "Company", "Delete", Sub(box) Reply(box, "OK"))
                Assert.Equal(0, view.dg.Rows.Count)
            End Sub)
        Assert.False(CBool(Rows("SELECT CompanyIsActive FROM xCompanies WHERE CompanyCode = 'BRG'")(0)(0)))
    End Sub

    <Fact>
    Public Sub DuplicateCompanyCodeIsRefused()
        Dim message As String = Nothing
        FromMain("Suppliers",
            Sub(frm)
                Dim bar As UltraExplorerBar = CType(frm, frmCompanyView).UltraExplorerBar2
                Click(bar, "Company", "Insert", Sub(edit) FillCompany(edit, "DUP", "First Supplier"))
                Click(bar, "Company", "Insert",
                      Sub(edit)
                          CType(edit, frmCompanyEdit).txtCode.Text = "DUP"
                          CType(edit, frmCompanyEdit).txtName.Text = "Second Supplier"
                          Click(CType(edit, frmCompanyEdit).UltraExplorerBar1, "Company", "Save", Sub(box) message = Ui.MessageText(box))
                      End Sub)
            End Sub)
        Assert.Equal("Error - Company code already exists.", message)
        Assert.Equal(1, Rows("SELECT COUNT(*) FROM xCompanies WHERE CompanyCode = 'DUP'")(0)(0))
    End Sub

    <Fact>
    Public Sub CompanyRowListsItsStaffAndOpensTheContact()
        clsDatabaseFunctions.CompanyInsert("STF", "Staff Supplier", "", True, "", 4, "", "")
        Dim id As Integer = CInt(Rows("SELECT CompanyID FROM xCompanies WHERE CompanyCode = 'STF'")(0)(0))
        clsDatabaseFunctions.ContactInsert("SC1", "", "Sam", "Seller", "", "", "", "", "", "", "", True, 1, id, 0, Nothing)
        Dim opened As String = Nothing
        FromMain("Suppliers",
            Sub(frm)
                Dim view As frmCompanyView = CType(frm, frmCompanyView)
                view.dg.ActiveRow = view.dg.Rows.First(Function(r) CStr(r.Cells("CompanyCode").Value) = "STF")
                Ui.Invoke(view, "dg_Click", view.dg, EventArgs.Empty)
                view.dgEmployee.ActiveRow = view.dgEmployee.Rows.Single()
                Ui.Answer(Sub() Ui.Invoke(view, "dgEmployee_DoubleClick", view.dgEmployee, EventArgs.Empty),
                          Sub(edit) opened = CType(edit, frmContactEdit).txtFirstName.Text)
            End Sub)
        Assert.Equal("Sam", opened)
    End Sub

    <Fact>
    Public Sub CompanySelectAddsEditsAndPicksTheJobsCustomer()
        gJobID = 0
        gScreenX = Screen.PrimaryScreen.WorkingArea.Width
        gScreenY = Screen.PrimaryScreen.WorkingArea.Height
        Dim job As frmJobEdit = Ui.Open(Of frmJobEdit)()
        Press(job.btnCustomer,
            Sub(frm)
                Dim pick As frmCompanySelect = CType(frm, frmCompanySelect)
                Click(pick.UltraExplorerBar1, "Company", "Insert", Sub(edit) FillCompany(edit, "SEL", "Selectable Steel"))
                pick.txtCode.Text = "SEL"
                pick.btnSearch.PerformClick()
                pick.dg.ActiveRow = pick.dg.Rows.Single()
                Click(pick.UltraExplorerBar1, "Company", "Update", Sub(edit) FillCompany(edit, "SEL", "Selectable Steel Co"))
                pick.dg.ActiveRow = pick.dg.Rows.Single()
                Click(pick.UltraExplorerBar1, "Company", "Select")
            End Sub)
        Assert.Equal("Selectable Steel Co", job.cmbCustomer.Text)
        job.Close()
    End Sub

    ''' <summary>Opens a customer's frmCompanyEdit from the main window (a new one when code is Nothing).</summary>
    Private Shared Sub EditCustomer(ByVal code As String, ByVal use As Action(Of frmCompanyEdit))
        FromMain("Customers",
            Sub(frm)
                Dim view As frmCompanyView = CType(frm, frmCompanyView)
                If code IsNot Nothing Then view.dg.ActiveRow = view.dg.Rows.First(Function(r) CStr(r.Cells("CompanyCode").Value) = code)
                Click(view.UltraExplorerBar2, "Company", If(code Is Nothing, "Insert", "Update"), Sub(edit) use(CType(edit, frmCompanyEdit)))
            End Sub)
    End Sub

    ''' <summary>Presses a "..." button and saves the small editor it opens with the named boxes filled.</summary>
    Private Shared Sub QuickAdd(ByVal button As Button, ParamArray fields() As String)
        Press(button,
            Sub(frm)
                For Each field In fields
                    frm.Controls.Find(field.Split("="c)(0), True)(0).Text = field.Split("="c)(1)
                Next
                Press(CType(frm.Controls.Find("btnSaveExit", True)(0), Button))
            End Sub)
    End Sub

    Private Shared Function Cells(ByVal row As Infragistics.Win.UltraWinGrid.UltraGridRow, ByVal count As Integer) As String()
        Return Enumerable.Range(1, count).Select(Function(i) CStr(row.Cells(i).Value)).ToArray()
    End Function

    <Fact>
    Public Sub NewCompanyAddressWithQuickAddedSuburbPostcodeStateAndCountry()
        clsDatabaseFunctions.AddressTypeInsert("Street", True)
        EditCustomer(Nothing,
            Sub(edit)
                edit.txtCode.Text = "ADR"
                edit.txtName.Text = "Address Holder"
                Click(edit.UltraExplorerBar1, "Addresses", "Insert",
                    Sub(frm)
                        Dim adr As frmAddressEdit = CType(frm, frmAddressEdit)
                        adr.cmbAddressTypes.Text = "Street"
                        adr.txtLine1.Text = "1 Forge Road"
                        QuickAdd(adr.btnSuburbs, "txtSuburb=Kwinana")
                        QuickAdd(adr.btnPostcodes, "txtPostcode=6167")
                        QuickAdd(adr.btnState, "txtState=WA")
                        QuickAdd(adr.btnCountries, "txtCode=NZ", "txtCountry=New Zealand")
                        Press(adr.btnSaveExit)
                    End Sub)
                Assert.Equal({"Street", "1 Forge Road", "", "Kwinana", "6167", "WA", "New Zealand"}, Cells(edit.dgAddresses.Rows.Single(), 7))
            End Sub)
        Assert.Equal(1, Rows("SELECT COUNT(*) FROM xCompanies WHERE CompanyCode = 'ADR'")(0)(0))
    End Sub

    <Fact>
    Public Sub OneAddressPerTypeWithTypedSuburb()
        clsDatabaseFunctions.CompanyInsert("ONE", "One Address Co", "", True, "", 2, "", "")
        clsDatabaseFunctions.AddressTypeInsert("Postal", True)
        clsDatabaseFunctions.AddressTypeInsert("Site", True)
        EditCustomer("ONE",
            Sub(edit)
                For Each typeAndLine In {"Postal|PO Box 1", "Postal|PO Box 2", "Site|Lot 9"}
                    Click(edit.UltraExplorerBar1, "Addresses", "Insert",
                        Sub(frm)
                            Dim adr As frmAddressEdit = CType(frm, frmAddressEdit)
                            adr.cmbAddressTypes.Text = typeAndLine.Split("|"c)(0)
                            adr.txtLine1.Text = typeAndLine.Split("|"c)(1)
                            adr.cmbSuburbs.Text = "Rockingham"
                            Ui.Invoke(adr, "cmbSuburbs_LostFocus", adr.cmbSuburbs, EventArgs.Empty)
                            Press(adr.btnSaveExit)
                        End Sub)
                Next
                Assert.Equal({"Postal|PO Box 2|Rockingham", "Site|Lot 9|Rockingham"},
                             edit.dgAddresses.Rows.Select(Function(r) String.Join("|", Cells(r, 4).Where(Function(c, i) i <> 2))).ToArray())
                edit.dgAddresses.ActiveRow = edit.dgAddresses.Rows(1)
                Click(edit.UltraExplorerBar1, "Addresses", "Update", Sub(frm) Assert.Equal("Lot 9", CType(frm, frmAddressEdit).txtLine1.Text))
            End Sub)
    End Sub

End Class
