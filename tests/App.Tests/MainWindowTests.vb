''' <summary>
''' The main window behind the licence check: each explorer bar item opens its form.
''' </summary>
<Collection("app")>
Public Class MainWindowTests

    <Fact>
    Public Sub EachItemOpensItsForm()
        ' Maps each explorer bar item's text to the type name of the form it should open.
        ' Customers, Suppliers and Employees all expect frmCompanyView.
        Dim expected As New Dictionary(Of String, String) From {
            {"Jobs", "frmJobView"}, {"Orders", "frmOrdersView"}, {"Customers", "frmCompanyView"}, {"Suppliers", "frmCompanyView"},
            {"Employees", "frmCompanyView"}, {"Company Info", "frmCompanyInfoView"}, {"Salutations", "frmSalutationView"},
            {"Departments", "frmDepartmentView"}, {"Company Types", "frmCompanyTypeView"}, {"Address Types", "frmAddressTypeView"},
            {"Attachment Types", "frmAttachmentTypeView"}, {"Charge Types", "frmChargeTypeView"}, {"Status", "frmStatusEdit"},
            {"Locations", "frmLocationEdit"}, {"Tests", "frmTestsView"}, {"Equipment", "frmEquipmentView"},
            {"Attachments", "frmAttachmentView"}, {"Procedures", "frmProceduresView"}, {"Processes", "frmProcessesView"},
            {"Users", "frmUsersView"}, {"Privileges", "frmPrivilegeEdit"}, {"Configuration", "frmConfigurationView"},
            {"Defaults", "frmDefaultEdit"}, {"Import CSV", "frmImportCSV"}, {"MYOB Test", "frmMYOBTest"},
            {"Licensing", "frmLicensing"}, {"Active Code Creator", "frmActiveCodeCreator"}, {"About", "frmAboutBox"}}
        Dim main As frmMain = Ui.Open(Of frmMain)()
        For Each item In expected
            ' A new list for each item means a click that opens nothing gives Nothing from
            ' FirstOrDefault, and the failure shows the expected form name.
            Dim opened As New List(Of String)
            Ui.Answer(Sub() Ui.ClickItem(main.UltraExplorerBar1, item.Key), Sub(frm) opened.Add(frm.GetType().Name))
            Assert.Equal(item.Value, opened.FirstOrDefault())
            ' For the three company items, gCompanyType must equal the item text, because that
            ' global is what sets the shared view apart.
            If item.Value = "frmCompanyView" Then Assert.Equal(item.Key, gCompanyType)
        Next
        main.Close()
    End Sub

    <Fact>
    Public Sub ListViewsShowInsideTheMainWindowOneAtATime()
        Dim main As frmMain = Ui.Open(Of frmMain)()
        Ui.ClickItem(main.UltraExplorerBar1, "Departments")
        ' The department list must be the only form hosted in pnlForm, shown and not top-level.
        ' Clicking Customers must then dispose it and leave only the company view.
        Dim first As Form = Assert.Single(main.pnlForm.Controls.OfType(Of Form)())
        Assert.IsType(Of frmDepartmentView)(first)
        Assert.True(first.Visible And Not first.TopLevel)
        Ui.ClickItem(main.UltraExplorerBar1, "Customers")
        Assert.IsType(Of frmCompanyView)(Assert.Single(main.pnlForm.Controls.OfType(Of Form)()))
        Assert.True(first.IsDisposed)
        main.Close()

        ' The main window fills the screen's working area, and the Jobs list's View All lies inside it
        ' (scrolled into view where the screen is narrower than the list).
        gScreenX = Screen.PrimaryScreen.WorkingArea.Width : gScreenY = Screen.PrimaryScreen.WorkingArea.Height
        ' gScreenX and gScreenY are set before this window opens, and its size is then checked
        ' against the primary screen's working area.
        main = Ui.Open(Of frmMain)()
        Assert.Equal(Screen.PrimaryScreen.WorkingArea.Size, main.Size)
        Ui.ClickItem(main.UltraExplorerBar1, "Jobs")
        Dim viewAll As RadioButton = CType(main.pnlForm.Controls(0), frmJobView).rdViewAll
        ' Scrolling first means a narrow screen can still show the button inside the scrollable
        ' panel.
        main.pnlForm.ScrollControlIntoView(viewAll)
        Dim box As System.Drawing.Rectangle = viewAll.RectangleToScreen(viewAll.ClientRectangle)
        Dim parent As Control = viewAll.Parent
        ' Walks every ancestor up to the top form, and each one's on-screen client area must
        ' contain the button's rectangle. A clipping container at any level fails the test with
        ' its name.
        Do While parent IsNot Nothing
            Assert.True(parent.RectangleToScreen(parent.ClientRectangle).Contains(box), parent.Name & " cuts off View All")
            parent = parent.Parent
        Loop
        main.Close()
    End Sub

End Class
