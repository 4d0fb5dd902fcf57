' Exercises the user, privilege and reference-data forms end to end: each test opens a form, fills
' and saves its editors, then reads the grid or queries the database directly. Reply is the core:
' it runs an action under Ui.Answer, confirms any message box with OK or Yes while keeping its
' text, and passes every other form to an edit callback. Save, Item and Lookup are built on Reply,
' and Search and Listed read the list form's grid named dg. Test rows carry an "L9" prefix, and
' most tests first search for it to show the list starts empty.
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Users, privileges and reference data (jobs 9-38, 43, 45-52), each through the form the main window opens:
''' search, insert, update and the delete or status change it offers; then the grid or the database is read.
''' </summary>
<Collection("app")>
Public Class LookupTests

    ''' <summary>
    ''' Returns the first column of the first row, or Nothing when no row comes back; tests use
    ''' Nothing to show a row is gone.
    ''' </summary>
    Private Shared Function Value(ByVal sql As String) As Object
        Dim rows As DataRowCollection = clsDatabaseFunctions.SQLExecuteDataset(sql).Tables(0).Rows
        Return If(rows.Count = 0, Nothing, rows(0)(0))
    End Function

    ''' <summary>Runs action; a message box it opens is read and confirmed (OK or Yes), any other form goes to edit.
    ''' Returns the last message.</summary>
    Private Shared Function Reply(ByVal action As Action, Optional ByVal edit As Action(Of Form) = Nothing) As String
        ' Only the last message box's text survives, since each box overwrites message.
        Dim message As String = Nothing
        Ui.Answer(action,
                  Sub(frm)
                      ' Message boxes are recognised by the type name MessageBoxForm; when the
                      ' action opens any other form, an edit callback must be passed, or edit(frm)
                      ' is called on Nothing.
                      If frm.GetType().Name <> "MessageBoxForm" Then
                          edit(frm)
                      Else
                          message = Ui.MessageText(frm)
                          ' The first button reading OK or Yes confirms the box, which also
                          ' answers prompts such as the inactive-user question; First throws if a
                          ' box has neither.
                          frm.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK" OrElse b.Text = "Yes").PerformClick()
                      End If
                  End Sub)
        Return message
    End Function

    ''' <summary>Fills the named fields (combos take a value, check and radio buttons a Boolean) and clicks Save/Exit.</summary>
    Private Shared Function Save(ByVal frm As Form, ParamArray fields() As Object) As String
        ' fields alternates control name and value, so an odd count fails on fields(i + 1);
        ' Controls.Find searches nested containers and the first match is used.
        For i As Integer = 0 To fields.Length - 1 Step 2
            Dim field As Object = frm.Controls.Find(CStr(fields(i)), True)(0)
            ' Late binding sets Value, Checked or Text; UltraCombo is tested first, so an integer
            ' ID passed for a combo becomes its value, and a Boolean for any other control goes to
            ' Checked.
            If TypeOf field Is UltraCombo Then
                field.Value = fields(i + 1)
            ElseIf TypeOf fields(i + 1) Is Boolean Then
                field.Checked = fields(i + 1)
            Else
                field.Text = fields(i + 1)
            End If
        Next
        ' Returns the messages raised by Save/Exit, so a refused save yields its error text; tests
        ' then save the same editor again.
        Return Reply(Sub() CType(frm.Controls.Find("btnSaveExit", True)(0), Button).PerformClick())
    End Function

    ''' <summary>Clicks a list form's explorer bar item, with the active row set to the first one listed.</summary>
    Private Shared Function Item(ByVal view As Form, ByVal text As String, Optional ByVal edit As Action(Of Form) = Nothing) As String
        ' Update, Delete and Inactive act on the active row, so the first listed row is made
        ' active; with an empty grid none is set.
        Dim dg As UltraGrid = view.Controls.Find("dg", True)(0)
        If dg.Rows.Count > 0 Then dg.ActiveRow = dg.Rows(0)
        Return Reply(Sub() Ui.ClickItem(view.Controls.Find("UltraExplorerBar1", True)(0), text), edit)
    End Function

    ''' <summary>Types the search text and clicks Search; returns column 1 of the rows listed.</summary>
    Private Shared Function Search(ByVal view As Form, ByVal box As String, ByVal text As String) As String()
        ' The search box is found by name in nested containers.
        view.Controls.Find(box, True)(0).Text = text
        CType(view.Controls.Find("btnSearch", True)(0), Button).PerformClick()
        Return Listed(view)
    End Function

    Private Shared Function Listed(ByVal view As Form) As String()
        ' Cell 1 of each grid row, in grid order; an empty array when no rows are listed.
        Return CType(view.Controls.Find("dg", True)(0), UltraGrid).Rows.Select(Function(r) CStr(r.Cells(1).Value)).ToArray()
    End Function

    ''' <summary>A list form whose editor has one text field: an empty field is refused with its message, then
    ''' Insert, Update of the selected row and, where the form shows it, Delete, each seen in the searched list.</summary>
    Private Shared Sub Lookup(ByVal view As Form, ByVal box As String, ByVal field As String, ByVal empty As String, ByVal delete As Boolean)
        Dim refused As String = Nothing
        ' Steps: empty search for L9, insert refused with an empty field then accepted in the same
        ' editor, update of the single listed row, then the optional delete.
        Assert.Empty(Search(view, box, "L9"))
        Item(view, "Insert", Sub(frm)
                                 ' The empty save is refused and its message kept; the second
                                 ' save, on the same open editor, inserts the row.
                                 refused = Save(frm, field, "")
                                 Save(frm, field, "L9 first")
                             End Sub)
        Assert.Equal(empty, refused)
        Assert.Equal({"L9 first"}, Listed(view))
        Item(view, "Update", Sub(frm) Save(frm, field, "L9 second"))
        Assert.Equal({"L9 second"}, Listed(view))
        ' Forms that pass False are not checked for delete, and their L9 row stays in the
        ' database.
        If delete Then
            Item(view, "Delete")
            Assert.Empty(Listed(view))
        End If
        view.Close()
    End Sub

    <Fact>
    Public Sub SalutationsCompanyAddressAndAttachmentTypes()
        ' Search box and editor field names differ per form, as for company types where txtType
        ' searches and txtName edits.
        Lookup(Ui.Open(Of frmSalutationView)(), "txtSalutation", "txtSalutation", "Salutation is empty.", False)
        Lookup(Ui.Open(Of frmCompanyTypeView)(), "txtType", "txtName", "Company Type is empty.", False)
        Lookup(Ui.Open(Of frmAddressTypeView)(), "txtType", "txtAddressType", "Address type is empty.", False)
        Lookup(Ui.Open(Of frmAttachmentTypeView)(), "txtType", "txtName", "Attachment Type is empty.", True)
    End Sub

    <Fact>
    Public Sub ProceduresAndProcesses()
        Lookup(Ui.Open(Of frmProceduresView)(), "txtDescription", "txtDescription", "Procedure description is empty.", False)
        Lookup(Ui.Open(Of frmProcessesView)(), "txtDescription", "txtDescription", "Process description is empty.", False)
    End Sub

    <Fact>
    Public Sub PrivilegeAndUserAreAddedEditedAndMadeInactive()
        Dim privilege As frmPrivilegeEdit = Ui.Open(Of frmPrivilegeEdit)()
        ' Saving with only a description is refused for the missing level; that editor is left
        ' open and a fresh one stores level 5.
        Assert.Equal("Privilege Level can not be empty", Save(privilege, "txtPrivilegeDescription", "L9 Supervisor"))
        Save(Ui.Open(Of frmPrivilegeEdit)(), "txtPrivilegeLevel", "5", "txtPrivilegeDescription", "L9 Supervisor")
        Dim privilegeID As Integer = Value("SELECT PrivilegeID FROM xPrivileges WHERE PrivilegeLevel = 5 AND PrivilegeDescription = 'L9 Supervisor'")

        ' The user editor lists the contacts of the first employee company.
        If clsDatabaseFunctions.CompanyGetDataset("", "", "Employee", True, True).Tables(0).Rows.Count = 0 Then
            ' When the Employee filter finds no company, one active company with type ID 3 is
            ' inserted and the lookup is repeated to take its ID.
            clsDatabaseFunctions.SQLExecuteNonQuery("INSERT INTO xCompanies (CompanyCode, CompanyName, CompanyIsActive, CompanyTypeID) VALUES ('L9', 'Staff', 1, 3)")
        End If
        Dim company As Integer = clsDatabaseFunctions.CompanyGetDataset("", "", "Employee", True, True).Tables(0).Rows(0)(0)
        ' A new contact of that company becomes the employee the new user is linked to.
        clsDatabaseFunctions.SQLExecuteNonQuery("INSERT INTO xContacts (ContactFirstName, ContactIsActive, CompanyID) VALUES ('L9 Welder', 1, " & company & ")")
        Dim contact As Integer = Value("SELECT ContactID FROM xContacts WHERE ContactFirstName = 'L9 Welder'")

        Dim view As frmUsersView = Ui.Open(Of frmUsersView)()
        ' The combos take IDs, so the privilege and the contact are chosen by value.
        Item(view, "Insert", Sub(frm) Save(frm, "txtUserName", "l9.user", "txtUserPassword", "pw", "cmbUserPrivilege", privilegeID, "cmbEmployees", contact))
        Assert.Equal({"l9.user"}, Search(view, "txtUserName", "l9"))
        ' The query matches only an active user with the new privilege; otherwise Value returns
        ' Nothing.
        Dim user As Integer = Value("SELECT UserID FROM xUsers WHERE UserName = 'l9.user' AND UserIsActive = 1 AND PrivilegeID = " & privilegeID)
        Assert.Equal(contact, Value("SELECT ContactID FROM aContactUserLnk WHERE UserID = " & user))

        Dim asked As String = Nothing
        ' Saving an existing user asks for confirmation; Reply answers Yes and keeps the question.
        Item(view, "Update", Sub(frm) asked = Save(frm, "txtUserName", "l9.renamed", "txtUserPassword", "pw2"))
        Assert.Equal("User already exist, do you want to update user details?", asked)
        ' The user is renamed in place, and keeps its one employee link.
        Assert.Equal({"l9.renamed", "pw2"}, {Value("SELECT UserName FROM xUsers WHERE UserID = " & user), Value("SELECT UserPassword FROM xUsers WHERE UserID = " & user)})
        Assert.Equal(1, Value("SELECT COUNT(*) FROM aContactUserLnk WHERE UserID = " & user))

        ' The Inactive prompt is answered Yes; the flag is then cleared in the table and the grid
        ' no longer lists the user.
        Assert.Equal("Are you sure you want to make user inactive?", Item(view, "Inactive"))
        Assert.False(CBool(Value("SELECT UserIsActive FROM xUsers WHERE UserID = " & user)))
        Assert.Empty(Listed(view))
        view.Close()
    End Sub

    <Fact>
    Public Sub DepartmentsDuplicateCodeIsNotAddedTwice()
        Dim view As frmDepartmentView = Ui.Open(Of frmDepartmentView)()
        Assert.Empty(Search(view, "txtDepartmentCode", "L9"))
        Item(view, "Insert", Sub(frm) Save(frm, "txtDepartmentCode", "L9D", "txtDepartmentName", "Drafting"))
        ' A second insert with the same code adds no row: one L9D is listed, and it takes the
        ' second name, Design.
        Item(view, "Insert", Sub(frm) Save(frm, "txtDepartmentCode", "L9D", "txtDepartmentName", "Design"))
        Assert.Equal({"L9D"}, Listed(view))
        Assert.Equal("Design", Value("SELECT DepartmentName FROM xDepartment WHERE DepartmentCode = 'L9D'"))

        Item(view, "Update", Sub(frm) Save(frm, "txtDepartmentName", "Drawing office"))
        Assert.Equal("Drawing office", Value("SELECT DepartmentName FROM xDepartment WHERE DepartmentCode = 'L9D'"))
        ' Changing the code keeps the same row; Delete then clears its active flag instead of
        ' removing it and drops it from the list.
        Item(view, "Update", Sub(frm) Save(frm, "txtDepartmentCode", "L9E"))
        Assert.Equal({"L9E"}, Listed(view))
        Item(view, "Delete")
        Assert.False(CBool(Value("SELECT DepartmentIsActive FROM xDepartment WHERE DepartmentCode = 'L9E'")))
        Assert.Empty(Listed(view))
        view.Close()
    End Sub

    <Fact>
    Public Sub AttachmentsOfTheOwnerAreAddedEditedAndDeleted()
        clsDatabaseFunctions.AttachmentTypeInsert("Site plan")
        Dim type As Integer = Value("SELECT AttachmentTypeID FROM xAttachmentType WHERE AttachmentTypeDescription = 'Site plan'")
        ' Attachments are filed under the global foreign ID, so 909 scopes both the list and the
        ' queries.
        gAttachmentForiegnID = 909
        Dim view As frmAttachmentView = Ui.Open(Of frmAttachmentView)()
        Item(view, "Insert", Sub(frm) Save(frm, "txtFileName", "/tmp/l9-a.pdf", "cmbType", type))
        Assert.Equal({"/tmp/l9-a.pdf"}, Listed(view))
        Assert.Equal(type, Value("SELECT AttachmentTypeID FROM xAttachment WHERE ForeignID = 909"))

        Item(view, "Update", Sub(frm) Save(frm, "txtFileName", "/tmp/l9-b.pdf"))
        Assert.Equal({"/tmp/l9-b.pdf"}, Listed(view))
        ' The update keeps the owner ID.
        Assert.Equal(909, Value("SELECT ForeignID FROM xAttachment WHERE AttachmentFileName = '/tmp/l9-b.pdf'"))
        Item(view, "Delete")
        Assert.Empty(Listed(view))
        ' Delete removes the attachment row itself, so Value returns Nothing.
        Assert.Null(Value("SELECT AttachmentID FROM xAttachment WHERE ForeignID = 909"))
        view.Close()
    End Sub

    <Fact>
    Public Sub ChargeTypeGoesLastInItsGroupAndKeepsItWhenEdited()
        ' The expected order, one past the last stored for Equipment, is read before the insert;
        ' the later rate update must leave it unchanged.
        Dim order As Integer = clsDatabaseFunctions.ChargeTypeGetLastOrder("Equipment") + 1
        Dim view As frmChargeTypeView = Ui.Open(Of frmChargeTypeView)()
        Assert.Empty(Search(view, "txtType", "L9"))
        ' The Equipment radio button sets the group.
        Item(view, "Insert", Sub(frm) Save(frm, "txtDescription", "L9 Crane", "txtRate", "120", "rdEquipment", True))
        Assert.Equal({"L9 Crane"}, Listed(view))
        Item(view, "Update", Sub(frm) Save(frm, "txtRate", "150"))
        Dim row As DataRow = clsDatabaseFunctions.ChargeTypeGetDataset("L9 Crane", "").Tables(0).Rows(0)
        ' The rate becomes 150, and the second rate, never entered, is read back as 0.
        Assert.Equal({150.0, 0.0}, {CDbl(row("ChargeTypeRate")), CDbl(row("ChargeTypeHyRate"))})
        Assert.Equal({"Equipment", CStr(order)}, {CStr(row("ChargeTypeGroup")), CStr(row("ChargeTypeOrder"))})
        view.Close()
    End Sub

    <Fact>
    Public Sub ConfigurationIsAddedAndUpdatedOnConfirm()
        Dim view As frmConfigurationView = Ui.Open(Of frmConfigurationView)()
        ' Configuration rows also carry a PC value, checked in the table below.
        Item(view, "Insert", Sub(frm) Save(frm, "txtKey", "L9 Key", "txtValue", "one", "txtPC", "PC9"))
        Search(view, "txtKey", "L9")
        ' For this form cell 1 holds the value, not the key.
        Assert.Equal("one", Listed(view).Single())
        Item(view, "Update", Sub(frm) Save(frm, "txtValue", "two"))
        Assert.Equal("two", Listed(view).Single())
        Assert.Equal("PC9", Value("SELECT ConfigurationPC FROM xConfigurations WHERE ConfigurationKey = 'L9 Key'"))
        view.Close()
    End Sub

    <Fact>
    Public Sub DefaultStatusAndLocationAreAdded()
        ' The default editor is opened and saved on its own, with no list form.
        Save(Ui.Open(Of frmDefaultEdit)(), "txtKey", "L9 Folder", "txtValue", "/srv/l9")
        Assert.Equal("/srv/l9", Value("SELECT DefaultValue FROM xDefaults WHERE DefaultKey = 'L9 Folder'"))

        Dim status As frmStatusEdit = Ui.Open(Of frmStatusEdit)()
        ' The status editor stays open through two refusals, empty then duplicate, and closes only
        ' on a new name; Active still appears once.
        Assert.Equal("Status is empty", Save(status, "txtStatus", ""))
        Assert.Equal("Status already exists", Save(status, "txtStatus", "Active"))
        Assert.Equal(1, CInt(Value("SELECT COUNT(*) FROM xStatus WHERE StatusName = 'Active'")))
        Save(status, "txtStatus", "L9 On hold")
        Assert.True(status.IsDisposed)
        Assert.NotNull(Value("SELECT StatusID FROM xStatus WHERE StatusName = 'L9 On hold'"))

        ' The location is stored in aLocations and nothing goes into the postcode table.
        Save(Ui.Open(Of frmLocationEdit)(), "txtLocation", "L9 Bay")
        Assert.NotNull(Value("SELECT LocationID FROM aLocations WHERE LocationDescription = 'L9 Bay'"))
        Assert.Null(Value("SELECT PostcodeID FROM xPostcodes WHERE PostcodeNumber = 'L9 Bay'"))
    End Sub

    <Fact>
    Public Sub TestsAndEquipmentAreAddedAndEdited()
        Dim tests As frmTestsView = Ui.Open(Of frmTestsView)()
        Assert.Empty(Search(tests, "txtDescription", "L9"))
        ' Test type ID 2, set through the combo, must survive the description update.
        Item(tests, "Insert", Sub(frm) Save(frm, "txtDescription", "L9 PMI", "cmbType", 2))
        Item(tests, "Update", Sub(frm) Save(frm, "txtDescription", "L9 PMI 2"))
        Assert.Equal({"L9 PMI 2"}, Listed(tests))
        Assert.Equal(2, Value("SELECT TestTypeID FROM aTests WHERE TestDescription = 'L9 PMI 2'"))
        tests.Close()

        Dim equipment As frmEquipmentView = Ui.Open(Of frmEquipmentView)()
        Assert.Empty(Search(equipment, "txtCode", "L9"))
        Item(equipment, "Insert", Sub(frm) Save(frm, "txtCode", "L9-EQ", "txtDescription", "Welder", "txtPrice", "55"))
        Item(equipment, "Update", Sub(frm) Save(frm, "txtPrice", "60"))
        Assert.Equal({"L9-EQ"}, Listed(equipment))
        ' The rate query also requires the equipment to be active.
        Assert.Equal(60.0, CDbl(Value("SELECT EquipmentRate FROM aEquipment WHERE EquipmentCode = 'L9-EQ' AND EquipmentIsActive = 1")))
        equipment.Close()
    End Sub

End Class
