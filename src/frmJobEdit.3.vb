' Fills the job edit form's drop-down lists and test grids from clsDatabaseFunctions datasets, and
' writes job test choices back to the database as grid cells change. Each Poplulate/Populate
' routine binds a dataset to one control. That control's InitializeLayout handler then hides and
' captions columns by position or by name, so it depends on the column order or names each dataset
' returns. Choosing a customer reloads the contact list, and choosing a contact fills the phone
' and email boxes. The NDT and Hydro grids share one pattern: InitializeRow marks existing job
' tests while blnFormLoad is true, and AfterCellUpdate inserts, updates or deletes the job test
' record for gJobID and the row's TestID.
Partial Public Class frmJobEdit
    Inherits System.Windows.Forms.Form

#Region "Declares / Inits / Form Events"

#End Region
#Region "Functions / Subs"
#Region "Material Type"
    ''' <summary>
    ''' Binding happens before Value is set, so intID can match a loaded row. An intID of 0 or below
    ''' sets no value, leaving the selection to the binding.
    ''' </summary>
    Private Sub PoplulateMaterialType(ByVal intID As Integer)
        Dim ds As DataSet = clsDatabaseFunctions.MaterialGetDataset("")
        cmbMaterialType.DataSource = ds
        cmbMaterialType.DisplayMember = "MaterialDescription"
        cmbMaterialType.ValueMember = "MaterialID"
        cmbMaterialType.DataBind()
        If intID > 0 Then cmbMaterialType.Value = intID
    End Sub

    ''' <summary>
    ''' The layout is positional: column 0 is hidden and column 1 is the one shown, so the dataset
    ''' must keep that column order.
    ''' </summary>
    Private Sub cmbMaterialType_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbMaterialType.InitializeLayout
        cmbMaterialType.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbMaterialType.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Material Type"
        cmbMaterialType.DisplayLayout.Bands(0).Columns(1).Width = 250
    End Sub
#End Region
#Region "Status"
    ''' <summary>
    ''' Follows the same pattern as the material list: bind first, then select intID only when it is
    ''' positive.
    ''' </summary>
    Private Sub PoplulateStatus(ByVal intID As Integer)
        Dim ds As DataSet = clsDatabaseFunctions.StatusGetAllDataset()
        cmbStatus.DataSource = ds
        cmbStatus.DisplayMember = "StatusName"
        cmbStatus.ValueMember = "StatusID"
        cmbStatus.DataBind()
        If intID > 0 Then cmbStatus.Value = intID
    End Sub

    ''' <summary>
    ''' Positional like the material layout, so it depends on the status dataset's column order.
    ''' </summary>
    Private Sub cmbStatus_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbStatus.InitializeLayout
        cmbStatus.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbStatus.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Status"
        cmbStatus.DisplayLayout.Bands(0).Columns(1).Width = 250
    End Sub
#End Region
#Region "Const Code"
    ''' <summary>
    ''' Returns the ID from the first row matching strCode, or 0 when nothing matches. Both branches
    ''' return the first row, so duplicate codes resolve to the first one. If an exception is
    ''' caught, the error is shown and -1 is returned, which callers treat as "lookup failed".
    ''' </summary>
    Private Function ValidateData(ByVal strCode As String) As Integer
        Try
            Dim ds As DataSet = clsDatabaseFunctions.ConstructionCodeGetDataset(strCode)
            If ds.Tables(0).Rows.Count > 0 Then
                If ds.Tables(0).Rows.Count = 1 Then
                    Return CType(ds.Tables(0).Rows(0).Item(0), Integer)
                Else
                    Return CType(ds.Tables(0).Rows(0).Item(0), Integer)
                End If
            Else
                Return 0
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Return -1
        End Try
    End Function
    ''' <summary>
    ''' Reloads the whole construction code list, so a code just created by AutoInsert is present
    ''' before intID is selected.
    ''' </summary>
    Private Sub PoplulateConstCode(ByVal intID As Integer)
        Dim ds As DataSet = clsDatabaseFunctions.ConstructionCodeGetDataset("")
        cmbConstCode.DataSource = ds
        cmbConstCode.DisplayMember = "ConstructionCodeDescription"
        cmbConstCode.ValueMember = "ConstructionCodeID"
        cmbConstCode.DataBind()
        If intID > 0 Then cmbConstCode.Value = intID
    End Sub
    Private Sub cmbConstCode_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbConstCode.InitializeLayout
        cmbConstCode.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbConstCode.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Const. Code"
        cmbConstCode.DisplayLayout.Bands(0).Columns(1).Width = 250
    End Sub

    ''' <summary>
    ''' Runs only when the box holds text. A negative result from ValidateData stops here, a result
    ''' of 0 creates the code through AutoInsert, and the list is then reloaded with the resulting
    ''' ID selected. Example: typing a new code gives 0, AutoInsert returns, say, 17, and
    ''' PoplulateConstCode(17) rebinds and selects 17. If AutoInsert returns 0 or less, the list
    ''' reloads with nothing selected.
    ''' </summary>
    Private Sub cmbConstCode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbConstCode.LostFocus
        If Not String.IsNullOrEmpty(cmbConstCode.Text) Then
            Dim intID As Integer = ValidateData(cmbConstCode.Text)
            If intID < 0 Then Return
            ' Negative results have already returned, so this branch is taken only when intID is
            ' exactly 0, meaning no matching code was found.
            If intID <= 0 Then
                intID = AutoInsert(cmbConstCode.Text, Category.Code)
            End If
            PoplulateConstCode(CType(intID, Integer))
        End If
    End Sub
#End Region
#Region "Customer"
    ''' <summary>
    ''' Loads companies of the "Customer" type; the contact list is filled separately from
    ''' cmbCustomer_ValueChanged.
    ''' </summary>
    Private Sub PoplulateCustomer(ByVal intID As Integer)
        Dim ds As DataSet = clsDatabaseFunctions.CompanyGetDataset("", "", "Customer", True, True)
        cmbCustomer.DataSource = ds
        cmbCustomer.DisplayMember = "CompanyName"
        cmbCustomer.ValueMember = "CompanyID"
        cmbCustomer.DataBind()
        If intID > 0 Then cmbCustomer.Value = intID
    End Sub

    ''' <summary>
    ''' Positional layout: only columns 1 and 2 are shown, and columns 0 and 3 to 8 are hidden, so
    ''' the customer dataset must keep this column order.
    ''' </summary>
    Private Sub cmbCustomer_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbCustomer.InitializeLayout
        cmbCustomer.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbCustomer.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Company Code"
        cmbCustomer.DisplayLayout.Bands(0).Columns(1).Width = 150
        cmbCustomer.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Company Name"
        cmbCustomer.DisplayLayout.Bands(0).Columns(2).Width = 250
        cmbCustomer.DisplayLayout.Bands(0).Columns(3).Hidden = True
        cmbCustomer.DisplayLayout.Bands(0).Columns(4).Hidden = True
        cmbCustomer.DisplayLayout.Bands(0).Columns(5).Hidden = True
        cmbCustomer.DisplayLayout.Bands(0).Columns(6).Hidden = True
        cmbCustomer.DisplayLayout.Bands(0).Columns(7).Hidden = True
        cmbCustomer.DisplayLayout.Bands(0).Columns(8).Hidden = True
    End Sub
#End Region
#Region "Contact"
    ''' <summary>
    ''' Contacts are requested by the company ID passed as text. Any error while loading or binding
    ''' is shown, and the contact list keeps its previous source.
    ''' </summary>
    Private Sub PoplulateContact(ByVal intCoID As Integer)
        Try
            Dim ds As DataSet = clsDatabaseFunctions.ContactForCompanyGetDataset(CStr(intCoID))
            cmbContact.DataSource = ds
            cmbContact.DisplayMember = "ContactFirstName"
            cmbContact.ValueMember = "ContactID"
            cmbContact.DataBind()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Every customer change rebinds the contacts. A Nothing value skips the reload, and a value
    ''' that cannot convert to Integer has its error shown.
    ''' </summary>
    Private Sub cmbCustomer_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCustomer.ValueChanged
        Try
            If Not cmbCustomer.Value Is Nothing Then
                PoplulateContact(CType(cmbCustomer.Value, Integer))
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Columns are addressed by name, so the contact dataset must supply each of these column
    ''' names; their order does not matter.
    ''' </summary>
    Private Sub cmbContact_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbContact.InitializeLayout
        cmbContact.DisplayLayout.Bands(0).Columns("ContactID").Hidden = True
        cmbContact.DisplayLayout.Bands(0).Columns("ContactFirstName").Header.Caption = "First Name"
        cmbContact.DisplayLayout.Bands(0).Columns("ContactFirstName").Width = 150
        cmbContact.DisplayLayout.Bands(0).Columns("ContactLastName").Header.Caption = "Last Name"
        cmbContact.DisplayLayout.Bands(0).Columns("ContactLastName").Width = 150
        cmbContact.DisplayLayout.Bands(0).Columns("DepartmentName").Hidden = True
        cmbContact.DisplayLayout.Bands(0).Columns("ContactPhone1").Hidden = True
        cmbContact.DisplayLayout.Bands(0).Columns("ContactMobile").Hidden = True
        cmbContact.DisplayLayout.Bands(0).Columns("ContactEmail").Hidden = True
    End Sub

    ''' <summary>
    ''' Reads the chosen contact's row through the xContacts adapter and copies item 6 into the
    ''' phone box and item 10 into the email box. These indexes follow the column order of that
    ''' table.
    ''' </summary>
    Private Sub cmbContact_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbContact.ValueChanged
        Dim dsNew As New ValtatiaGeneric.xContactsDataSet
        Dim daNew As New ValtatiaGeneric.xContactsDataAdapter
        If Not cmbContact.Value Is Nothing Then
            Dim intID As Integer = CType(cmbContact.Value, Integer)
            daNew.Fill(dsNew, intID)
            txtPhone.Text = CType(dsNew.Tables(0).Rows(0).Item(6), String)
            txtEmail.Text = CType(dsNew.Tables(0).Rows(0).Item(10), String)
        End If
    End Sub
#End Region
#Region "Supervisor"
    ''' <summary>
    ''' The supervisor list is the contacts of the first company returned for the "Employee" type.
    ''' If no company is returned, intCoID stays 0 and contacts are requested for company "0".
    ''' </summary>
    Private Sub PoplulateSupervisor(ByVal intID As Integer)
        Dim ds As DataSet = clsDatabaseFunctions.CompanyGetDataset("", "", "Employee", True, True)
        Dim intCoID As Integer

        If ds.Tables(0).Rows.Count > 0 Then
            intCoID = CType(ds.Tables(0).Rows(0).Item(0), Integer)
        End If
        ds = clsDatabaseFunctions.ContactForCompanyGetDataset(CStr(intCoID))
        cmbSupervisor.DataSource = ds
        cmbSupervisor.DisplayMember = "ContactFirstName"
        cmbSupervisor.ValueMember = "ContactID"
        cmbSupervisor.DataBind()
    End Sub

    ''' <summary>
    ''' Uses the same named columns as the contact layout, since both lists are bound to
    ''' ContactForCompanyGetDataset results.
    ''' </summary>
    Private Sub cmbSupervisor_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbSupervisor.InitializeLayout
        cmbSupervisor.DisplayLayout.Bands(0).Columns("ContactID").Hidden = True
        cmbSupervisor.DisplayLayout.Bands(0).Columns("ContactFirstName").Header.Caption = "First Name"
        cmbSupervisor.DisplayLayout.Bands(0).Columns("ContactFirstName").Width = 150
        cmbSupervisor.DisplayLayout.Bands(0).Columns("ContactLastName").Header.Caption = "Last Name"
        cmbSupervisor.DisplayLayout.Bands(0).Columns("ContactLastName").Width = 150
        cmbSupervisor.DisplayLayout.Bands(0).Columns("DepartmentName").Hidden = True
        cmbSupervisor.DisplayLayout.Bands(0).Columns("ContactPhone1").Hidden = True
        cmbSupervisor.DisplayLayout.Bands(0).Columns("ContactMobile").Hidden = True
        cmbSupervisor.DisplayLayout.Bands(0).Columns("ContactEmail").Hidden = True
    End Sub
#End Region
#Region "NDT"
    ''' <summary>
    ''' Loads the tests of the "NDT" type. Binding raises dgNDT_InitializeLayout, which adds the
    ''' WeldPercentage column that the other NDT handlers read and write.
    ''' </summary>
    Private Sub PopulatedgNDT()
        Try
            ' Any exception while loading is shown, leaving the grid with its previous or no
            ' data source.
            Dim ds As DataSet = clsDatabaseFunctions.TestGetDataset("", "NDT")
            dgNDT.DataSource = ds
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only when WeldPercentage is the active cell, so updates to other cells in the row write
    ''' nothing. The cell text is parsed with Val, so empty or non-numeric text counts as 0. The
    ''' branches below treat an lngID above 0 as an existing job test for this job and test.
    ''' </summary>
    Private Sub dgNDT_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgNDT.AfterCellUpdate
        If e.Cell.Row.Cells("WeldPercentage").IsActiveCell Then
            Dim lngID As Long
            Dim lngTestID As Long = CType(e.Cell.Row.Cells("TestID").Value, Long)
            Dim dblValue As Double = Val(Convert.ToString(e.Cell.Row.Cells("WeldPercentage").Value))
            clsDatabaseFunctions.JobTestsGetPercentage(lngID, gJobID, lngTestID)

            ' Example: entering 25 on a row with no record (lngID 0) inserts a job test with 25.
            ' Entering 0 on that row later takes the Else branch and deletes it. When gJobID is 0,
            ' nothing is inserted or updated, and only an existing record would be deleted.
            If dblValue > 0 And gJobID > 0 Then
                If lngID > 0 Then
                    clsDatabaseFunctions.JobTestsUpdate(CType(lngID, Integer), CType(gJobID, Integer), CType(lngTestID, Integer), dblValue)
                Else
                    clsDatabaseFunctions.JobTestsInsert(CType(gJobID, Integer), CType(lngTestID, Integer), CType(dblValue, Double))
                End If
            Else
                If lngID > 0 Then
                    clsDatabaseFunctions.JobTestsDelete(CInt(lngID))
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' The data columns are addressed by name. WeldPercentage is added to the grid band, not to the
    ''' dataset, so its values live only in the grid and are saved through AfterCellUpdate. Its
    ''' cells use an integer editor but hold text, which AfterCellUpdate converts with Val.
    ''' </summary>
    Private Sub dgNDT_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgNDT.InitializeLayout
        dgNDT.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        dgNDT.DisplayLayout.Bands(0).Columns("TestID").Hidden = True
        dgNDT.DisplayLayout.Bands(0).Columns("TestDescription").Width = 100
        dgNDT.DisplayLayout.Bands(0).Columns("TestDescription").Header.Caption = "Code"
        dgNDT.DisplayLayout.Bands(0).Columns("TestWeldType").Hidden = True
        dgNDT.DisplayLayout.Bands(0).Columns("TestTypeDescription").Hidden = True

        dgNDT.DisplayLayout.Bands(0).Columns.Add("WeldPercentage", "Weld Percentage")
        dgNDT.DisplayLayout.Bands(0).Columns("WeldPercentage").DataType = GetType(String)
        dgNDT.DisplayLayout.Bands(0).Columns("WeldPercentage").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Integer
        dgNDT.DisplayLayout.Bands(0).Columns("WeldPercentage").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

    End Sub

    ''' <summary>
    ''' Only while blnFormLoad is true, each row's saved percentage is fetched by the value in cell
    ''' 0 and shown when it is above 0. Rows without a saved test stay blank. Exceptions are
    ''' discarded, so a failing row just stays empty.
    ''' </summary>
    Private Sub dgNDT_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles dgNDT.InitializeRow
        Try
            If blnFormLoad Then
                Dim intID As Integer
                Dim objReturn As Object = clsDatabaseFunctions.JobTestsGetPercentage(intID, gJobID, CType(e.Row.Cells(0).Value, Long))
                If objReturn > 0 Then e.Row.Cells("WeldPercentage").Value = objReturn
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' The hint matches dgNDT_AfterCellUpdate: a positive value saves the test for the job, and 0
    ''' deletes it. MouseLeave clears the hint.
    ''' </summary>
    Private Sub dgNDT_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgNDT.MouseHover
        lblMsg.Text = "Enter a percentage value to select test. Or enter 0 to remove test."
    End Sub
    Private Sub dgNDT_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgNDT.MouseLeave
        lblMsg.Text = ""
    End Sub

#End Region
#Region "Hydro"
    ''' <summary>
    ''' Unlike PopulatedgNDT, load errors are discarded without a message, leaving the grid
    ''' unchanged.
    ''' </summary>
    Private Sub PopulatedgHydro()
        Try
            Dim ds As DataSet = clsDatabaseFunctions.TestGetDataset("", "Hydro")
            dgHydro.DataSource = ds
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The whole handler is skipped unless gJobID is positive, so ticks on such a job are not
    ''' saved. A checked box saves the job test with a percentage of 0, updating the existing record
    ''' or inserting one. An unchecked box deletes the existing record, if there is one.
    ''' </summary>
    Private Sub dgHydro_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgHydro.AfterCellUpdate
        If gJobID > 0 Then
            If e.Cell.Row.Cells("CheckBoxColumn").IsActiveCell Then
                Dim lngID As Long
                Dim lngTestID As Long = CType(e.Cell.Row.Cells("TestID").Value, Long)
                clsDatabaseFunctions.JobTestsGetPercentage(lngID, gJobID, lngTestID)

                If CType(e.Cell.Row.Cells("CheckBoxColumn").Value, Boolean) Then
                    If lngID > 0 Then
                        clsDatabaseFunctions.JobTestsUpdate(CType(lngID, Integer), CType(gJobID, Integer), CType(lngTestID, Integer), 0)
                    Else
                        clsDatabaseFunctions.JobTestsInsert(CType(gJobID, Integer), CType(lngTestID, Integer), 0)
                    End If
                Else
                    If lngID > 0 Then
                        clsDatabaseFunctions.JobTestsDelete(CInt(lngID))
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Activating the clicked row first makes ActiveRow refer to it, and then its CheckBoxColumn
    ''' value is flipped.
    ''' </summary>
    Private Sub dgHydro_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgHydro.ClickCellButton
        e.Cell.Row.Activate()
        If CType(dgHydro.ActiveRow.Cells("CheckBoxColumn").Value, Boolean) Then
            dgHydro.ActiveRow.Cells("CheckBoxColumn").Value = False
        Else
            dgHydro.ActiveRow.Cells("CheckBoxColumn").Value = True
        End If

    End Sub

    ''' <summary>
    ''' Positional layout: columns 0, 2 and 3 are hidden. CheckBoxColumn is added to the grid band
    ''' as a Boolean check box, so the selection is held only in the grid and in the job test
    ''' records.
    ''' </summary>
    Private Sub dgHydro_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgHydro.InitializeLayout
        dgHydro.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        dgHydro.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dgHydro.DisplayLayout.Bands(0).Columns(1).Width = 100
        dgHydro.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Code"
        dgHydro.DisplayLayout.Bands(0).Columns(2).Hidden = True
        dgHydro.DisplayLayout.Bands(0).Columns(3).Hidden = True

        dgHydro.DisplayLayout.Bands(0).Columns.Add("CheckBoxColumn", "Select")
        dgHydro.DisplayLayout.Bands(0).Columns("CheckBoxColumn").DataType = GetType(Boolean)
        dgHydro.DisplayLayout.Bands(0).Columns("CheckBoxColumn").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
    End Sub

    ''' <summary>
    ''' Only while blnFormLoad is true, a row is ticked when the lookup leaves intID above 0, that
    ''' is, when a job test exists for that row. The return value is not used here, unlike in
    ''' dgNDT_InitializeRow. Exceptions are discarded.
    ''' </summary>
    Private Sub dgHydro_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles dgHydro.InitializeRow
        Try
            If blnFormLoad Then
                Dim intID As Integer
                clsDatabaseFunctions.JobTestsGetPercentage(intID, gJobID, CType(e.Row.Cells(0).Value, Long))
                If intID > 0 Then e.Row.Cells("CheckBoxColumn").Value = True
            End If
        Catch ex As Exception

        End Try

    End Sub
#End Region
#Region "Employees"
    ''' <summary>
    ''' Builds one row per employee, procedure and weld type for the current job, counting that
    ''' group's welds whose WeldStatus is 1. gJobID is written straight into the SQL text.
    ''' </summary>
    Private Sub PopulatedgEmployees()
        Dim ds As New DataSet
        Dim strSQL As String
        ' HAVING filters after grouping. Because JobID and WeldStatus are both grouping columns,
        ' this gives the same rows as filtering those welds first. Example: an employee with three
        ' status-1 welds of one procedure and weld type on this job gets one row with Count 3.
        strSQL = "SELECT xContacts.ContactLastName + ', ' + xContacts.ContactFirstName AS Name, aProcedures.ProcedureDescription, aWeldTypes.WeldTypeDescription, aJobs.JobID, aWelds.WeldStatus, xContacts.ContactID, COUNT(*) AS Count FROM aWeldEmployeeLink INNER JOIN aWelds ON aWeldEmployeeLink.WeldID = aWelds.WeldID INNER JOIN aProcedures ON aWelds.WeldProcedureID = aProcedures.ProcedureID INNER JOIN xContacts ON aWeldEmployeeLink.WeldEmployeeLinkEmployeeID = xContacts.ContactID INNER JOIN aWeldTypes ON aWelds.WeldTypeID = aWeldTypes.WeldTypeID INNER JOIN aSpools ON aWelds.SpoolID = aSpools.SpoolID INNER JOIN aJobs ON aSpools.JobID = aJobs.JobID GROUP BY xContacts.ContactLastName + ', ' + xContacts.ContactFirstName, aProcedures.ProcedureDescription, aWeldTypes.WeldTypeDescription, aJobs.JobID, aWelds.WeldStatus, xContacts.ContactID HAVING(aJobs.JobID = " & gJobID & ") And (aWelds.WeldStatus = 1)"
        ds = clsDatabaseFunctions.SQLExecuteDataset(strSQL)
        ' The Test column is added to the result table after the query, so it gets no values from
        ' the query. It is laid out next to Count in dgEmployees_InitializeLayout.
        ds.Tables(0).Columns.Add("Test")
        dgEmployees.DataSource = ds
        dgEmployees.DataBind()
    End Sub

    ''' <summary>
    ''' The names used here must match the aliases in the SQL (Name, Count) and the added Test
    ''' column. JobID, WeldStatus and ContactID stay in the data but are hidden.
    ''' </summary>
    Private Sub dgEmployees_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgEmployees.InitializeLayout
        dgEmployees.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        dgEmployees.DisplayLayout.Bands(0).Columns("WeldStatus").Hidden = True
        dgEmployees.DisplayLayout.Bands(0).Columns("JobID").Hidden = True
        dgEmployees.DisplayLayout.Bands(0).Columns("ContactID").Hidden = True
        dgEmployees.DisplayLayout.Bands(0).Columns("Name").Header.Caption = "Name"
        dgEmployees.DisplayLayout.Bands(0).Columns("Name").Width = 300
        dgEmployees.DisplayLayout.Bands(0).Columns("ProcedureDescription").Header.Caption = "Procedure"
        dgEmployees.DisplayLayout.Bands(0).Columns("WeldTypeDescription").Header.Caption = "Weld Type"
        dgEmployees.DisplayLayout.Bands(0).Columns("Count").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        dgEmployees.DisplayLayout.Bands(0).Columns("Count").Width = 50
        dgEmployees.DisplayLayout.Bands(0).Columns("Test").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        dgEmployees.DisplayLayout.Bands(0).Columns("Test").Width = 50

    End Sub

#End Region

#End Region
End Class
