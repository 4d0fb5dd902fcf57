' Drives the company, contact and address screens end to end through their forms and then checks
' the database. Each test either opens a window from the main explorer bar via FromMain or opens
' frmJobEdit, then works through the child forms. The helpers Click, Press and Ui.Answer perform
' the click that opens a form and hand that form to a lambda, which fills it and saves. Rows reads
' the resulting data back with SQL, often after the forms have closed. The tests share one
' database through the "app" collection, so each test picks its own company codes, and the
' own-company test restores company 1 when it finishes.
Imports System.IO
Imports Infragistics.Win.UltraWinExplorerBar

''' <summary>
''' Companies, contacts and addresses from the main window.
''' </summary>
<Collection("app")>
Public Class CompanyTests

    Public Sub New()
        ' xUnit builds a new instance for every test, so this setting is in place before each one.
        ' ContactPictureSetAndCleared relies on it, because it expects a cleared picture to hold
        ' the bytes of this cross.jpg.
        DatabaseFixture.SetAppSetting("DefaultPicturePath", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "cross.jpg"))
    End Sub

    ''' <summary>Clicks the main window's item and hands the form it opens to use.</summary>
    Private Shared Sub FromMain(ByVal item As String, ByVal use As Action(Of Form))
        ' The main window is closed only after the handed-over form's lambda has returned. Any
        ' assertion that needs the forms to be gone, such as the database checks after FromMain,
        ' must therefore come after this call.
        Dim main As frmMain = Ui.Open(Of frmMain)()
        Ui.Answer(Sub() Ui.ClickItem(main.UltraExplorerBar1, item), use)
        main.Close()
    End Sub

    ''' <summary>Clicks an explorer bar item of a group; the form it opens is handed to use.</summary>
    Private Shared Sub Click(ByVal bar As UltraExplorerBar, ByVal group As String, ByVal item As String, Optional ByVal use As Action(Of Form) = Nothing)
        ' Explorer bar items are found as Button controls whose Tag is the UltraExplorerBarItem,
        ' matched on both item text and group text. Two groups can both have an "Insert" item, so
        ' matching on text alone would be ambiguous. First throws when no such button exists,
        ' which fails the test at the missing item.
        Dim button As Button = bar.Controls.OfType(Of Button)().First(Function(b) b.Text = item AndAlso CType(b.Tag, UltraExplorerBarItem).Group.Text = group)
        ' When no handler is given, a lambda that does nothing is passed, so Ui.Answer always
        ' receives a handler.
        Ui.Answer(Sub() button.PerformClick(), If(use, Sub(frm) Return))
    End Sub

    ''' <summary>Clicks a button; the form it opens (a message box too) is handed to use.</summary>
    Private Shared Sub Press(ByVal button As Button, Optional ByVal use As Action(Of Form) = Nothing)
        ' Passing no handler here has the same effect as in Click: the opened form is handed to a
        ' lambda that does nothing.
        Ui.Answer(Sub() button.PerformClick(), If(use, Sub(frm) Return))
    End Sub

    ''' <summary>Answers a message box with the button showing text.</summary>
    Private Shared Sub Reply(ByVal box As Form, ByVal text As String)
        ' The ampersand is stripped because WinForms button captions mark their access key with
        ' it. A caption of "&Yes" is therefore matched by "Yes".
        box.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = text).PerformClick()
    End Sub

    ''' <summary>
    ''' Only the first table of the dataset is read. Callers index the result as (row)(column), for
    ''' example (0)(0) for a scalar such as COUNT(*).
    ''' </summary>
    Private Shared Function Rows(ByVal sql As String) As DataRowCollection
        Return clsDatabaseFunctions.SQLExecuteDataset(sql).Tables(0).Rows
    End Function

    ''' <summary>
    ''' The handed-over form must be a frmCompanyEdit, or the cast throws. Save is clicked without a
    ''' handler.
    ''' </summary>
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
                ' The Insert click opens the edit form, and FillCompany fills and saves it before
                ' control returns to the search steps below.
                Click(view.UltraExplorerBar2, "Company", "Insert", Sub(edit) FillCompany(edit, "BRG", "Bridge Builders"))
                view.txtName.Text = "Bridge"
                view.btnSearch.PerformClick()
                ' Single fails if the search on "Bridge" returns anything other than exactly one
                ' row. This also proves that no other company in the shared database has a name
                ' containing that text.
                Assert.Equal("BRG", view.dg.Rows.Single().Cells("CompanyCode").Value)
                Assert.Equal("Customers", view.dg.Rows(0).Cells("CompanyTypeName").Value)

                ' Update and Delete act on the grid's active row, so the row is chosen again
                ' before each click.
                view.dg.ActiveRow = view.dg.Rows(0)
                Click(view.UltraExplorerBar2, "Company", "Update",
                      Sub(edit)
                          Assert.Equal("Bridge Builders", CType(edit, frmCompanyEdit).txtName.Text)
                          FillCompany(edit, "BRG", "Bridge Builders Pty")
                      End Sub)
                ' The grid shows the new name without another search being run.
                Assert.Equal("Bridge Builders Pty", view.dg.Rows.Single().Cells("CompanyName").Value)

                view.dg.ActiveRow = view.dg.Rows(0)
                Click(view.UltraExplorerBar2, "Company", "Delete", Sub(box) Reply(box, "OK"))
                ' The row leaves the grid, but the database check below shows the company is only
                ' marked inactive.
                Assert.Equal(0, view.dg.Rows.Count)
            End Sub)
        ' The record still exists after the delete, and its CompanyIsActive column is now false.
        Assert.False(CBool(Rows("SELECT CompanyIsActive FROM xCompanies WHERE CompanyCode = 'BRG'")(0)(0)))
    End Sub

    <Fact>
    Public Sub DuplicateCompanyCodeIsRefused()
        Dim message As String = Nothing
        FromMain("Suppliers",
            Sub(frm)
                Dim bar As UltraExplorerBar = CType(frm, frmCompanyView).UltraExplorerBar2
                ' The first insert saves normally. The second uses the same code and captures the
                ' message box its Save opens.
                Click(bar, "Company", "Insert", Sub(edit) FillCompany(edit, "DUP", "First Supplier"))
                Click(bar, "Company", "Insert",
                      Sub(edit)
                          CType(edit, frmCompanyEdit).txtCode.Text = "DUP"
                          CType(edit, frmCompanyEdit).txtName.Text = "Second Supplier"
                          Click(CType(edit, frmCompanyEdit).UltraExplorerBar1, "Company", "Save", Sub(box) message = Ui.MessageText(box))
                      End Sub)
            End Sub)
        ' Only one "DUP" row exists, so the refused save wrote nothing.
        Assert.Equal("Error - Company code already exists.", message)
        Assert.Equal(1, Rows("SELECT COUNT(*) FROM xCompanies WHERE CompanyCode = 'DUP'")(0)(0))
    End Sub

    <Fact>
    Public Sub CompanyRowListsItsStaffAndOpensTheContact()
        ' The company and its single contact are written straight to the database before the
        ' window opens, so the list already contains "STF".
        AddContact("STF", 4)
        Dim opened As String = Nothing
        FromMain("Suppliers",
            Sub(frm)
                Dim view As frmCompanyView = CType(frm, frmCompanyView)
                view.dg.ActiveRow = view.dg.Rows.First(Function(r) CStr(r.Cells("CompanyCode").Value) = "STF")
                ' The grid's click handler is called by name, and that is what fills dgEmployee
                ' for the active company. Without it dgEmployee would be empty and Single would
                ' throw.
                Ui.Invoke(view, "dg_Click", view.dg, EventArgs.Empty)
                view.dgEmployee.ActiveRow = view.dgEmployee.Rows.Single()
                ' The double-click handler is also called by name inside Ui.Answer, so the contact
                ' form it opens is handed to the lambda.
                Ui.Answer(Sub() Ui.Invoke(view, "dgEmployee_DoubleClick", view.dgEmployee, EventArgs.Empty),
                       Sub(edit) opened = CType(edit, frmContactEdit).txtCode.Text)
            End Sub)
        Assert.Equal("STF", opened)
    End Sub

    <Fact>
    Public Sub CompanySelectAddsEditsAndPicksTheJobsCustomer()
        ' These globals are set before Ui.Open creates the job form, so it is built with job id 0
        ' and the primary screen's working-area size.
        gJobID = 0
        gScreenX = Screen.PrimaryScreen.WorkingArea.Width
        gScreenY = Screen.PrimaryScreen.WorkingArea.Height
        Dim job As frmJobEdit = Ui.Open(Of frmJobEdit)()
        Press(job.btnCustomer,
            Sub(frm)
                Dim pick As frmCompanySelect = CType(frm, frmCompanySelect)
                ' The company is added from inside the selection form and then found there by
                ' code.
                Click(pick.UltraExplorerBar1, "Company", "Insert", Sub(edit) FillCompany(edit, "SEL", "Selectable Steel"))
                pick.txtCode.Text = "SEL"
                pick.btnSearch.PerformClick()
                pick.dg.ActiveRow = pick.dg.Rows.Single()
                Click(pick.UltraExplorerBar1, "Company", "Update", Sub(edit) FillCompany(edit, "SEL", "Selectable Steel Co"))
                pick.dg.ActiveRow = pick.dg.Rows.Single()
                ' Select is given no handler. The assertion below shows it puts the updated name
                ' into the job's customer box.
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
                ' When code is Nothing no row is selected and Insert is clicked instead of Update.
                If code IsNot Nothing Then view.dg.ActiveRow = view.dg.Rows.First(Function(r) CStr(r.Cells("CompanyCode").Value) = code)
                Click(view.UltraExplorerBar2, "Company", If(code Is Nothing, "Insert", "Update"), Sub(edit) use(CType(edit, frmCompanyEdit)))
            End Sub)
    End Sub

    ''' <summary>Presses a "..." button and saves the small editor it opens with the named boxes filled.</summary>
    Private Shared Sub QuickAdd(ByVal button As Button, ParamArray fields() As String)
        ' Each field is written "controlName=value". Controls.Find searches nested controls, and
        ' its (0) throws if the name is not found. Values must not contain "=", because only the
        ' text between the first and second "=" is used.
        Press(button,
            Sub(frm)
                For Each field In fields
                    frm.Controls.Find(field.Split("="c)(0), True)(0).Text = field.Split("="c)(1)
                Next
                ' The editor's btnSaveExit is located by name, so every quick-add form used here
                ' must have a button with that name.
                Press(CType(frm.Controls.Find("btnSaveExit", True)(0), Button))
            End Sub)
    End Sub

    ''' <summary>
    ''' Columns 1 through count are returned, and column 0 is skipped. For example, count 7 returns
    ''' the texts of cells 1 to 7.
    ''' </summary>
    Private Shared Function Cells(ByVal row As Infragistics.Win.UltraWinGrid.UltraGridRow, ByVal count As Integer) As String()
        Return Enumerable.Range(1, count).Select(Function(i) CStr(row.Cells(i).Value)).ToArray()
    End Function

    <Fact>
    Public Sub NewCompanyAddressWithQuickAddedSuburbPostcodeStateAndCountry()
        ' The address type must exist before the form opens, so that the combo can take "Street".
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
                        ' Each "..." button opens its own small editor. Once that editor is saved,
                        ' the new value is present when the address itself is saved.
                        QuickAdd(adr.btnSuburbs, "txtSuburb=Kwinana")
                        QuickAdd(adr.btnPostcodes, "txtPostcode=6167")
                        QuickAdd(adr.btnState, "txtState=WA")
                        QuickAdd(adr.btnCountries, "txtCode=NZ", "txtCountry=New Zealand")
                        Press(adr.btnSaveExit)
                    End Sub)
                ' The third column was never filled, so it reads as an empty string. The values
                ' that follow are the ones added by QuickAdd.
                Assert.Equal({"Street", "1 Forge Road", "", "Kwinana", "6167", "WA", "New Zealand"}, Cells(edit.dgAddresses.Rows.Single(), 7))
            End Sub)
        ' The company row exists once its edit form has closed.
        Assert.Equal(1, Rows("SELECT COUNT(*) FROM xCompanies WHERE CompanyCode = 'ADR'")(0)(0))
    End Sub

    <Fact>
    Public Sub OneAddressPerTypeWithTypedSuburb()
        clsDatabaseFunctions.CompanyInsert("ONE", "One Address Co", "", True, "", 2, "", "")
        clsDatabaseFunctions.AddressTypeInsert("Postal", True)
        clsDatabaseFunctions.AddressTypeInsert("Site", True)
        EditCustomer("ONE",
            Sub(edit)
                ' Two of the three addresses share the Postal type. The assertion below shows that
                ' the later one replaces the earlier, leaving one row per type.
                For Each typeAndLine In {"Postal|PO Box 1", "Postal|PO Box 2", "Site|Lot 9"}
                    Click(edit.UltraExplorerBar1, "Addresses", "Insert",
                        Sub(frm)
                            Dim adr As frmAddressEdit = CType(frm, frmAddressEdit)
                            adr.cmbAddressTypes.Text = typeAndLine.Split("|"c)(0)
                            adr.txtLine1.Text = typeAndLine.Split("|"c)(1)
                            adr.cmbSuburbs.Text = "Rockingham"
                            ' The suburb is typed rather than picked, and the lost-focus handler
                            ' is what accepts the typed text before saving.
                            Ui.Invoke(adr, "cmbSuburbs_LostFocus", adr.cmbSuburbs, EventArgs.Empty)
                            Press(adr.btnSaveExit)
                        End Sub)
                Next
                ' Each row's first four cells are joined, with the third dropped by index. The
                ' cells {"Postal","PO Box 2",x,"Rockingham"} become "Postal|PO Box 2|Rockingham".
                Assert.Equal({"Postal|PO Box 2|Rockingham", "Site|Lot 9|Rockingham"},
                             edit.dgAddresses.Rows.Select(Function(r) String.Join("|", Cells(r, 4).Where(Function(c, i) i <> 2))).ToArray())
                ' Rows(1) is the Site row, so Update opens that address.
                edit.dgAddresses.ActiveRow = edit.dgAddresses.Rows(1)
                Click(edit.UltraExplorerBar1, "Addresses", "Update", Sub(frm) Assert.Equal("Lot 9", CType(frm, frmAddressEdit).txtLine1.Text))
            End Sub)
    End Sub

    ''' <summary>Opens a contact of a company from the main window's company list (double-click on the staff grid).</summary>
    Private Shared Sub EditContact(ByVal item As String, ByVal code As String, ByVal use As Action(Of frmContactEdit))
        FromMain(item,
            Sub(frm)
                Dim view As frmCompanyView = CType(frm, frmCompanyView)
                view.dg.ActiveRow = view.dg.Rows.First(Function(r) CStr(r.Cells("CompanyCode").Value) = code)
                Ui.Invoke(view, "dg_Click", view.dg, EventArgs.Empty)
                ' The first employee row is taken, which is the only contact that AddContact
                ' creates.
                view.dgEmployee.ActiveRow = view.dgEmployee.Rows(0)
                Ui.Answer(Sub() Ui.Invoke(view, "dgEmployee_DoubleClick", view.dgEmployee, EventArgs.Empty), Sub(edit) use(CType(edit, frmContactEdit)))
            End Sub)
    End Sub

    ''' <summary>Adds a company of a type with one contact; returns the contact's id.</summary>
    Private Shared Function AddContact(ByVal code As String, ByVal type As Integer) As Integer
        ' The company name is derived from the code, for example "PIC" becomes "PIC Co", and the
        ' type is passed straight through.
        clsDatabaseFunctions.CompanyInsert(code, code & " Co", "", True, "", type, "", "")
        ' The code is placed directly into the SQL text, so it must not contain a quote. Callers
        ' pass short letter codes.
        Dim company As Integer = CInt(Rows("SELECT CompanyID FROM xCompanies WHERE CompanyCode = '" & code & "'")(0)(0))
        ' The contact gets the same code as its company and starts with the bytes of cross.jpg as
        ' its picture.
        clsDatabaseFunctions.ContactInsert(code, "", "Pat", code, "", "", "", "", "", "", "", True, 1, company, 0, File.ReadAllBytes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "cross.jpg")))
        ' The id is looked up by contact code, so that code must be unique in the shared database.
        Return CInt(Rows("SELECT ContactID FROM xContacts WHERE ContactCode = '" & code & "'")(0)(0))
    End Function

    Private Shared Function Picture(ByVal id As Integer) As Byte()
        ' The column value is cast to Byte(), so it must be non-null binary data.
        Return CType(Rows("SELECT ContactPicture FROM xContacts WHERE ContactID = " & id)(0)(0), Byte())
    End Function

    <Fact>
    Public Sub ContactPictureSetAndCleared()
        Dim id As Integer = AddContact("PIC", 2)
        ' The file name includes the contact id, so runs that create different contacts do not
        ' share one temporary file.
        Dim file As String = Path.Combine(Path.GetTempPath(), "picture-" & id & ".png")
        Call New Drawing.Bitmap(4, 4).Save(file, Drawing.Imaging.ImageFormat.Png)
        EditContact("Customers", "PIC",
            Sub(contact)
                ' Tab 2 is selected before btnAddPicture is pressed.
                contact.UltraTabControl1.Tabs(2).Selected = True
                Press(contact.btnAddPicture,
                    Sub(dialog)
                        ' The dialog's empty combo box is the one that takes the file path. Reply
                        ' then presses the dialog's "Open" button.
                        dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.Text = "").Text = file
                        Reply(dialog, "Open")
                    End Sub)
                ' The stored picture is the exact bytes of the chosen PNG.
                Assert.Equal(IO.File.ReadAllBytes(file), Picture(id))
                Press(contact.btnClearPicture)
            End Sub)
        ' After the picture is cleared, it holds the bytes of the DefaultPicturePath file set in
        ' the constructor.
        Assert.Equal(IO.File.ReadAllBytes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "cross.jpg")), Picture(id))
    End Sub

    <Fact>
    Public Sub ContactAttachmentAddedCopiedToTheDefaultFolderAndDeleted()
        Dim id As Integer = AddContact("ATT", 4)
        clsDatabaseFunctions.AttachmentTypeInsert("Drawing")
        Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "saved-" & id)).FullName
        ' The "Save Path" default points at a fresh folder for this contact, which is where
        ' btnToFile puts the copy.
        clsDatabaseFunctions.DefaultUpdate(1, "Save Path", folder)
        Dim file As String = Path.GetTempFileName()
        ' The copy keeps the temporary file's name inside the folder.
        Dim copy As String = folder & "\" & Path.GetFileName(file)
        EditContact("Suppliers", "ATT",
            Sub(contact)
                contact.UltraTabControl1.Tabs(1).Selected = True
                Press(contact.btnAdd,
                    Sub(frm)
                        CType(frm, frmAttachmentEdit).txtFileName.Text = file
                        CType(frm, frmAttachmentEdit).cmbType.Text = "Drawing"
                        Press(CType(frm, frmAttachmentEdit).btnSaveExit)
                    End Sub)
                ' Cells 1 and 2 of the attachment row hold the file path and the attachment type.
                Assert.Equal({file, "Drawing"}, Cells(contact.dgAttachments.Rows.Single(), 2))
                contact.dgAttachments.ActiveRow = contact.dgAttachments.Rows(0)
                Ui.Invoke(contact, "btnToFile_Click", contact.btnToFile, EventArgs.Empty) ' the designer keeps "Save to File" hidden
                ' After the copy, the grid's file cell points at the copy in the save folder
                ' instead of the original.
                Assert.Equal(copy, contact.dgAttachments.Rows.Single().Cells(1).Value)
                Assert.True(IO.File.Exists(copy))
                contact.dgAttachments.ActiveRow = contact.dgAttachments.Rows(0)
                ' Confirming the delete with "Yes" removes the grid row, the copied file and the
                ' database record. The last two are checked after the form closes.
                Press(contact.btnDelete, Sub(box) Reply(box, "Yes"))
                Assert.Equal(0, contact.dgAttachments.Rows.Count)
            End Sub)
        Assert.False(IO.File.Exists(copy))
        Assert.Equal(0, Rows("SELECT COUNT(*) FROM xAttachment WHERE ForeignID = " & id)(0)(0))
    End Sub

    ''' <summary>Fills a contact and saves it; returns the message the save shows, if any.</summary>
    Private Shared Function SaveContact(ByVal frm As Form, ByVal code As String, ByVal first As String) As String
        Dim contact As frmContactEdit = CType(frm, frmContactEdit)
        Dim message As String = Nothing
        contact.cmbSalutation.Text = "Ms"
        contact.txtCode.Text = code
        contact.txtFirstName.Text = first
        contact.txtLastName.Text = "Contact"
        contact.cmbDepartment.Text = "Engineering"
        ' message is assigned only if Press hands a form to the lambda, so it stays Nothing when
        ' no box appears.
        Press(contact.btnSaveExit, Sub(box) message = Ui.MessageText(box))
        Return message
    End Function

    <Fact>
    Public Sub CompanyContactsAddEditAndDeactivate()
        clsDatabaseFunctions.CompanyInsert("CON", "Contact Co", "", True, "", 2, "", "")
        clsDatabaseFunctions.DepartmentInsert("ENG", "Engineering", True)
        EditCustomer("CON",
            Sub(edit)
                ' The first save returns no message. The second insert reuses "CC1", and its save
                ' returns the duplicate-code message.
                Click(edit.UltraExplorerBar1, "Contacts", "Insert", Sub(frm) Assert.Null(SaveContact(frm, "CC1", "Cara")))
                Click(edit.UltraExplorerBar1, "Contacts", "Insert", Sub(frm) Assert.Equal("Error contact code already exist.", SaveContact(frm, "CC1", "Dee")))
                ' Only one contact row exists, so the refused save added nothing. Its cells 1 to 5
                ' show the code, an empty column, the salutation, the first name and the last
                ' name.
                Assert.Equal({"CC1", "", "Ms", "Cara", "Contact"}, Cells(edit.dgContacts.Rows.Single(), 5))
                edit.dgContacts.ActiveRow = edit.dgContacts.Rows(0)
                Click(edit.UltraExplorerBar1, "Contacts", "Update",
                    Sub(frm)
                        Assert.Equal("Engineering", CType(frm, frmContactEdit).cmbDepartment.Text)
                        SaveContact(frm, "CC1", "Carla")
                    End Sub)
                ' Cell 4 is the first name, so the update replaced "Cara" with "Carla" in the
                ' grid.
                Assert.Equal("Carla", edit.dgContacts.Rows.Single().Cells(4).Value)
                edit.dgContacts.ActiveRow = edit.dgContacts.Rows(0)
                Click(edit.UltraExplorerBar1, "Contacts", "Delete", Sub(box) Reply(box, "Yes"))
            End Sub)
        ' As with companies, deleting a contact marks it inactive and keeps the row.
        Assert.False(CBool(Rows("SELECT ContactIsActive FROM xContacts WHERE ContactCode = 'CC1'")(0)(0)))
    End Sub

    <Fact>
    Public Sub NewContactSavedTwiceThenGivenAnAttachment()
        clsDatabaseFunctions.CompanyInsert("TWO", "Twice Co", "", True, "", 2, "", "")
        clsDatabaseFunctions.DepartmentInsert("ENG", "Engineering", True)
        clsDatabaseFunctions.AttachmentTypeInsert("Sketch")
        EditCustomer("TWO",
            Sub(edit) Click(edit.UltraExplorerBar1, "Contacts", "Insert",
                Sub(frm)
                    Assert.Null(SaveContact(frm, "TW1", "Tess"))
                    ' The same form is saved twice and neither save shows a message. The join
                    ' below must then find exactly one TW1 contact, with the second name.
                    Assert.Null(SaveContact(frm, "TW1", "Tina"))
                    ' The attachment is added after both saves, on the same open form, so it
                    ' attaches to the saved contact.
                    CType(frm, frmContactEdit).UltraTabControl1.Tabs(1).Selected = True
                    Press(CType(frm, frmContactEdit).btnAdd,
                        Sub(att)
                            CType(att, frmAttachmentEdit).txtFileName.Text = "tw1.pdf"
                            CType(att, frmAttachmentEdit).cmbType.Text = "Sketch"
                            Press(CType(att, frmAttachmentEdit).btnSaveExit)
                        End Sub)
                End Sub))
        ' Single throws unless there is exactly one contact-and-attachment pair for TW1.
        Dim row As DataRow = Rows("SELECT c.ContactFirstName, a.AttachmentFileName FROM xContacts c JOIN xAttachment a ON a.ForeignID = c.ContactID WHERE c.ContactCode = 'TW1'").Cast(Of DataRow)().Single()
        Assert.Equal({"Tina", "tw1.pdf"}, row.ItemArray)
    End Sub

    <Fact>
    Public Sub ContactFormStaysOpenAfterEachAction()
        AddContact("OPN", 3)
        EditContact("Employees", "OPN",
            Sub(contact)
                ' Each button is pressed with a handler that does nothing, so any form it opens is
                ' just left alone.
                For Each button As Button In {contact.btnDepartment, contact.btnAdd, contact.btnDelete, contact.btnAddPicture, contact.btnClearPicture, contact.btnAddProcedures}
                    Press(button)
                    ' A DialogResult of None shows that the action did not close the contact form.
                    Assert.Equal(DialogResult.None, contact.DialogResult)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub DepartmentAddedFromTheContactByButtonOrByTyping()
        AddContact("DEP", 2)
        EditContact("Customers", "DEP",
            Sub(contact)
                QuickAdd(contact.btnDepartment, "txtDepartmentCode=QA", "txtDepartmentName=Quality")
                Assert.Equal("Quality", contact.cmbDepartment.Text)
                ' The same name is typed twice. The count check below shows the second lost-focus
                ' adds no second department.
                For Each typed In {"Welding", "Welding"}
                    contact.cmbDepartment.Text = typed
                    Ui.Invoke(contact, "cmbDepartment_LostFocus", contact.cmbDepartment, EventArgs.Empty)
                    ' Cell 1 of the selected row holds the code derived from the typed name:
                    ' "Welding" gives "Wel".
                    Assert.Equal("Wel", contact.cmbDepartment.SelectedRow.Cells(1).Value)
                Next
            End Sub)
        Assert.Equal(1, Rows("SELECT COUNT(*) FROM xDepartment WHERE DepartmentName = 'Welding'")(0)(0))
    End Sub

    <Fact>
    Public Sub WelderProceduresWithTheirExpiry()
        AddContact("WLD", 3)
        Dim message As String = Nothing
        EditContact("Employees", "WLD",
            Sub(contact)
                ' Tab 3 is visible for this contact, and it holds the procedures list.
                Assert.True(contact.UltraTabControl1.Tabs(3).Visible)
                contact.UltraTabControl1.Tabs(3).Selected = True
                Press(contact.btnAddProcedures,
                    Sub(frm)
                        Dim procedure As frmEmployeeProcedures = CType(frm, frmEmployeeProcedures)
                        ' The name combines the "Pat" and the code given by AddContact.
                        Assert.Equal("Pat, WLD", procedure.txtName.Text)
                        procedure.cmbProcedures.Text = "Default"
                        ' Setting yesterday's date opens a message box, which is captured, and the
                        ' next line shows the date was reset to today.
                        Ui.Answer(Sub() procedure.dtExpireDate.Value = Today.AddDays(-1), Sub(box) message = Ui.MessageText(box))
                        Assert.Equal(Today, CDate(procedure.dtExpireDate.Value).Date)
                        procedure.dtExpireDate.Value = Today.AddYears(1)
                        Press(procedure.btnSaveExit)
                    End Sub)
                Assert.Equal("Default", contact.dgProcedures.Rows.Single().Cells("ProcedureDescription").Value)
                ' The saved expiry is the later date set after the reset.
                Assert.Equal(Today.AddYears(1), CDate(contact.dgProcedures.Rows(0).Cells("EmployeeProcedureExpireDate").Value).Date)
            End Sub)
        Assert.Equal("Date seleted is invalid", message)
    End Sub

    <Fact>
    Public Sub OwnCompanyInsertedWhenThereIsNoneThenSaved()
        ' Company 1 is deactivated so that Company Info has no active own company, and saving
        ' therefore inserts one.
        clsDatabaseFunctions.CompanyChangeStatus(1, False)
        Try
            ' The first pass inserts "OWN". The second pass saves on a new window, and the
            ' single-row check below shows that it updates instead of inserting.
            For Each name In {"Our Fabrication", "Our Fabrication Pty"}
                FromMain("Company Info",
                    Sub(frm)
                        Dim info As frmCompanyInfoView = CType(frm, frmCompanyInfoView)
                        info.txtCode.Text = "OWN"
                        info.txtName.Text = name
                        Click(info.UltraExplorerBar1, "Company Information", "Save", Sub(box) Assert.Equal("Company Information Saved", Ui.MessageText(box)))
                    End Sub)
            Next
            FromMain("Company Info", Sub(frm) Assert.Equal("Our Fabrication Pty", CType(frm, frmCompanyInfoView).txtName.Text))
            ' Assert.Single fails unless exactly one "OWN" row exists, and that row must have type
            ' id 1.
            Assert.Equal(1, CInt(CType(Assert.Single(Rows("SELECT CompanyTypeID FROM xCompanies WHERE CompanyCode = 'OWN'")), DataRow)(0)))
        Finally
            ' Every "OWN" row is deactivated and company 1 is reactivated, even after a failure.
            ' OwnCompanyAddressesAndContacts expects Company Info to show "My Company".
            For Each row As DataRow In Rows("SELECT CompanyID FROM xCompanies WHERE CompanyCode = 'OWN'")
                clsDatabaseFunctions.CompanyChangeStatus(CInt(row(0)), False)
            Next
            clsDatabaseFunctions.CompanyChangeStatus(1, True)
        End Try
    End Sub

    <Fact>
    Public Sub OwnCompanyAddressesAndContacts()
        clsDatabaseFunctions.AddressTypeInsert("Office", True)
        clsDatabaseFunctions.DepartmentInsert("ENG", "Engineering", True)
        FromMain("Company Info",
            Sub(frm)
                Dim info As frmCompanyInfoView = CType(frm, frmCompanyInfoView)
                ' The window shows company 1's name, which the previous test restores in its
                ' Finally block.
                Assert.Equal("My Company", info.txtName.Text)
                Click(info.UltraExplorerBar1, "Addresses", "Insert",
                    Sub(adr)
                        CType(adr, frmAddressEdit).cmbAddressTypes.Text = "Office"
                        CType(adr, frmAddressEdit).txtLine1.Text = "2 Quay Street"
                        Press(CType(adr, frmAddressEdit).btnSaveExit)
                    End Sub)
                info.dgAddresses.ActiveRow = info.dgAddresses.Rows.Single()
                Click(info.UltraExplorerBar1, "Addresses", "Update", Sub(adr) Assert.Equal("2 Quay Street", CType(adr, frmAddressEdit).txtLine1.Text))
                ' SaveContact's returned message is ignored here; only the row it adds to
                ' dgContacts is checked.
                Click(info.UltraExplorerBar1, "Contacts", "Insert", Sub(contact) SaveContact(contact, "OC1", "Olive"))
                info.dgContacts.ActiveRow = info.dgContacts.Rows.Single()
                Click(info.UltraExplorerBar1, "Contacts", "Update", Sub(contact) Assert.Equal("Olive", CType(contact, frmContactEdit).txtFirstName.Text))
                info.dgContacts.ActiveRow = info.dgContacts.Rows.Single()
                ' Confirming with "Yes" removes the contact from the own company's grid.
                Click(info.UltraExplorerBar1, "Contacts", "Delete", Sub(box) Reply(box, "Yes"))
                Assert.Equal(0, info.dgContacts.Rows.Count)
            End Sub)
    End Sub

End Class
