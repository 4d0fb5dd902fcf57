' Edits one weld: it fills lookup combos and two editable grids, and writes grid changes to the
' database as soon as each cell is updated. Load fills the weld type, status, procedure and part
' lists, then the NDT tests, passes, employees and processes, then the tied-employee grid, and
' finally loads the weld's values. The employee, process and pass combos are filled before
' PopulatedgEmployees, whose layout event uses them as the grid's value lists. gWeldID is shared
' by every handler; grid edits call SaveData first when it is zero or less, so that child records
' have a weld to attach to.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports System.Data.SqlClient

Partial Public Class frmWeldEdit
    Inherits System.Windows.Forms.Form

#Region " Private Variables "

#End Region

#Region " Parts "


    ''' <summary>
    ''' When part 2 changes, the weld is detached from the part it held before (lngPart2Original).
    ''' Then the heat number, heat cert and batch boxes are refilled from the newly selected part.
    ''' </summary>
    Private Sub cmbPart2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPart2.ValueChanged

        ' Detaching is skipped for an unsaved weld (gWeldID of zero or less) or when no earlier
        ' part was recorded.
        If gWeldID > 0 And lngPart2Original > 0 Then
            RemoveWeld(lngPart2Original, gWeldID)
        End If

        txtPart2HeatNo.Text = JobPartsGetHeatNo(CLng(cmbPart2.Value))
        txtPart2HeatCert.Text = JobPartsGetHeatCert(CLng(cmbPart2.Value))
        txtPart2Batch.Text = JobPartsGetBatchNo(CLng(cmbPart2.Value))
    End Sub

#End Region

#Region " NDT Grid "

    ''' <summary>
    ''' Loads every test of kind "NDT", with an empty first filter. Binding raises InitializeLayout
    ''' once and then InitializeRow for each row. On any error the message is shown and the grid
    ''' stays as it was.
    ''' </summary>
    Private Sub PopulatedgNDT()
        Try
            Dim ds As DataSet = TestGetDataset("", "NDT")
            dgNDT.DataSource = ds

        Catch ex As Exception
            MessageBox.Show("Error loading NDT tests: " & ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the weld-test links and a single NDT request for the weld in step with the Select
    ''' checkboxes. Ticking a test updates its link or creates it. The first new link also creates
    ''' an NDT request for this weld and job if none exists. Unticking deletes the link, and deletes
    ''' the request when no other test is still ticked.
    ''' </summary>
    Private Sub dgNDT_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgNDT.AfterCellUpdate
        ' An unsaved weld is saved first. If gWeldID is still zero or less, the required fields
        ' failed validation and nothing is written.
        If gWeldID <= 0 Then SaveData(False, False)
        If gWeldID <= 0 Then
            lblMsg.Text = "Error all fields in red are required."
            Exit Sub
        End If
        ' Work is done only when the checkbox is the active cell, so edits to other cells fall
        ' through.
        If e.Cell.Row.Cells("CheckBoxColumn").IsActiveCell Then
            Dim lngTestID As Long = CLng(e.Cell.Row.Cells("TestID").Value)
            Dim ds As DataSet = WeldTestGetDataset(gWeldID, lngTestID)
            Dim lngWeldTestID As Long
            ' lngWeldTestID stays 0 when no link row exists for this weld and test, which chooses
            ' the insert branch below.
            If ds.Tables(0).Rows.Count > 0 Then
                lngWeldTestID = CLng(ds.Tables(0).Rows(0)("WeldTestID"))
            End If
            If CBool(e.Cell.Row.Cells("CheckBoxColumn").Value) Then
                'Update the weldtest if it exists, otherwise create the weldtest record
                If lngWeldTestID > 0 Then
                    WeldTestUpdate(lngWeldTestID, lngTestID)
                Else
                    WeldTestInsert(gWeldID, lngTestID)

                    'Check if a ndtrequestform has been created for the weld
                    Dim dsReq As DataSet = NDTRequestGetDataset(gWeldID, False, False, gJobID)
                    ' The request is checked only after inserting a new link, so re-ticking a test
                    ' that already has a link never adds a second request.
                    Dim blnSuccess As Boolean
                    If dsReq.Tables(0).Rows.Count <= 0 Then
                        'Create a ndtrequestform record and populate it with the weldid
                        blnSuccess = NDTRequestInsert(False, Now, gWeldID, False, "", _
                            txtWeldNumber.Text, "", txtDrawing.Text, 0, 0, "", _
                            "", "", "", "", gJobID, "", 0, _
                            "", "", "")
                        ' The request carries the current time, weld number, drawing and job ID;
                        ' the other fields are blank or zero. The message is set only on success.
                        If blnSuccess Then
                            lblMsg.Text = "Weld Added to NDT Request Form."
                        End If
                    End If
                End If
            Else
                'Delete weldtest record
                If lngWeldTestID > 0 Then
                    WeldTestDelete(lngWeldTestID)
                End If

                'Delete weld form ndtrequestform
                Dim blnOtherTest As Boolean
                ' Looks for another ticked row. True.Equals counts Nothing or DBNull as unticked.
                ' For example, with tests A and B ticked, unticking B keeps the request because A
                ' is ticked; unticking A after that deletes it.
                For Each rowTest As UltraGridRow In dgNDT.Rows
                    If rowTest IsNot e.Cell.Row AndAlso True.Equals(rowTest.Cells("CheckBoxColumn").Value) Then blnOtherTest = True
                Next
                Dim dsReq As DataSet = NDTRequestGetDataset(gWeldID, False, False, gJobID)
                If Not blnOtherTest AndAlso dsReq.Tables(0).Rows.Count > 0 Then
                    ' The first column of the first request row is taken as the request's ID.
                    NDTRequestDelete(CLng(dsReq.Tables(0).Rows(0)(0)))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides the ID and type columns, relabels the description as "Code", and adds an unbound
    ''' Boolean "Select" column. That column must exist before InitializeRow writes to it.
    ''' </summary>
    Private Sub dgNDT_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgNDT.InitializeLayout
        dgNDT.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched

        dgNDT.DisplayLayout.Bands(0).Columns("TestID").Hidden = True
        dgNDT.DisplayLayout.Bands(0).Columns("TestDescription").Width = 100
        dgNDT.DisplayLayout.Bands(0).Columns("TestDescription").Header.Caption = "Code"
        dgNDT.DisplayLayout.Bands(0).Columns("TestWeldType").Hidden = True
        dgNDT.DisplayLayout.Bands(0).Columns("TestTypeDescription").Hidden = True

        dgNDT.DisplayLayout.Bands(0).Columns.Add("CheckBoxColumn", "Select")
        dgNDT.DisplayLayout.Bands(0).Columns("CheckBoxColumn").DataType = GetType(Boolean)
        dgNDT.DisplayLayout.Bands(0).Columns("CheckBoxColumn").Style = ColumnStyle.CheckBox
    End Sub

    ''' <summary>
    ''' Runs one query per test row. The box is ticked when a link exists for the current gWeldID
    ''' and this test.
    ''' </summary>
    Private Sub dgNDT_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles dgNDT.InitializeRow
        Dim ds As DataSet = WeldTestGetDataset(gWeldID, CLng(e.Row.Cells("TestID").Value))
        If ds.Tables(0).Rows.Count > 0 Then
            e.Row.Cells("CheckBoxColumn").Value = True
        End If
    End Sub

#End Region

#Region " Processes Grid "

    ''' <summary>
    ''' The processes list also serves as the value list for the Process column of the tied-employee
    ''' grid.
    ''' </summary>
    Private Sub PopulateProcesses()
        Dim ds As DataSet = ProcessesGetDataset("")
        cmbProcess.DataSource = ds
        cmbProcess.DisplayMember = "ProcessDescription"
        cmbProcess.ValueMember = "ProcessID"
        cmbProcess.DataBind()
    End Sub

    Private Sub cmbProcess_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbProcess.InitializeLayout
        cmbProcess.DisplayLayout.Bands(0).Columns("ProcessID").Hidden = True
        cmbProcess.DisplayLayout.Bands(0).Columns("ProcessDescription").Header.Caption = "Process"
    End Sub

#End Region

#Region " Employees Grid "

    ''' <summary>
    ''' Takes the first company of type "Employee" and lists its contacts. If no such company is
    ''' found, intID stays 0 and contacts are requested for "0".
    ''' </summary>
    Private Sub PopulateEmployees()
        Dim ds As DataSet
        ds = CompanyGetDataset("", "", "Employee", True, True)
        Dim intID As Integer
        If ds.Tables(0).Rows.Count > 0 Then
            intID = CInt(ds.Tables(0).Rows(0)(0))
        End If
        ds = ContactForCompanyGetDataset(CStr(intID))
        cmbEmployees.DataSource = ds
        cmbEmployees.DisplayMember = "ContactFirstName"
        cmbEmployees.ValueMember = "ContactID"
        cmbEmployees.DataBind()
    End Sub

    Private Sub cmbEmployees_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbEmployees.InitializeLayout
        cmbEmployees.DisplayLayout.Bands(0).Columns("ContactID").Hidden = True
        cmbEmployees.DisplayLayout.Bands(0).Columns("ContactFirstName").Header.Caption = "First Name"
        cmbEmployees.DisplayLayout.Bands(0).Columns("ContactFirstName").Width = 150
        cmbEmployees.DisplayLayout.Bands(0).Columns("ContactLastName").Header.Caption = "Last Name"
        cmbEmployees.DisplayLayout.Bands(0).Columns("ContactLastName").Width = 150
        cmbEmployees.DisplayLayout.Bands(0).Columns("DepartmentName").Hidden = True
        cmbEmployees.DisplayLayout.Bands(0).Columns("ContactPhone1").Hidden = True
        cmbEmployees.DisplayLayout.Bands(0).Columns("ContactMobile").Hidden = True
        cmbEmployees.DisplayLayout.Bands(0).Columns("ContactEmail").Hidden = True
    End Sub

#End Region

#Region " Passes Grid "

    ''' <summary>
    ''' Passes feed the Pass column's value list. A load error is shown, and the combo is left
    ''' unbound.
    ''' </summary>
    Private Sub PopulatePasses()
        Try
            Dim ds As DataSet = PassesGetDataset("")
            cmbPasses.DataSource = ds
            cmbPasses.DisplayMember = "PassDescription"
            cmbPasses.ValueMember = "PassID"
            cmbPasses.DataBind()
        Catch ex As Exception
            MessageBox.Show("Error loading passes: " & ex.Message)
        End Try

    End Sub

    Private Sub cmbPasses_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbPasses.InitializeLayout
        cmbPasses.DisplayLayout.Bands(0).Columns("PassID").Hidden = True
        cmbPasses.DisplayLayout.Bands(0).Columns("PassDescription").Header.Caption = "Pass"
    End Sub

#End Region

#Region " Tied Employees Grid "

    ''' <summary>
    ''' Rebinding raises dgEmployees_InitializeLayout again, which reattaches the value lists.
    ''' </summary>
    Private Sub PopulatedgEmployees()
        Dim ds As DataSet = WeldEmployeeLinkDataset(gWeldID)
        dgEmployees.DataSource = ds
    End Sub

    ''' <summary>
    ''' Saves an employee-process-pass link only once all three cells have values. Rows with any
    ''' blank cell are left unsaved. A row without a WeldEmployeeLinkID is inserted; otherwise the
    ''' existing link is updated.
    ''' </summary>
    Private Sub dgEmployees_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgEmployees.AfterCellUpdate
        Dim lngEmployeeID As Long
        Dim lngProcessID As Long
        Dim lngPassID As Long
        If e.Cell.Row.Cells("WeldEmployeeLinkEmployeeID").Value Is DBNull.Value Then
            Exit Sub
        Else
            lngEmployeeID = CLng(e.Cell.Row.Cells("WeldEmployeeLinkEmployeeID").Value)
        End If
        If e.Cell.Row.Cells("WeldEmployeeLinkProcessID").Value Is DBNull.Value Then
            Exit Sub
        Else
            lngProcessID = CLng(e.Cell.Row.Cells("WeldEmployeeLinkProcessID").Value)
        End If
        If e.Cell.Row.Cells("WeldEmployeeLinkPassID").Value Is DBNull.Value Then
            Exit Sub
        Else
            lngPassID = CLng(e.Cell.Row.Cells("WeldEmployeeLinkPassID").Value)
        End If
        ' The weld is saved first if needed, as in the NDT grid, so the link has a weld ID.
        If gWeldID <= 0 Then SaveData(False, False)
        If gWeldID <= 0 Then
            lblMsg.Text = "Error all fields in red are required."
            Exit Sub
        End If
        If e.Cell.Row.Cells("WeldEmployeeLinkID").Value Is DBNull.Value Then
            WeldEmployeeLinkInsert(gWeldID, lngEmployeeID, lngProcessID, lngPassID)
            ' The reload is deferred until this grid event has returned, so the grid is not
            ' rebound inside its own handler. The reload brings in the new link ID, so later edits
            ' to the row update it rather than insert again.
            Me.BeginInvoke(New MethodInvoker(AddressOf PopulatedgEmployees))
        Else
            WeldEmployeeLinkUpdate(CLng(e.Cell.Row.Cells("WeldEmployeeLinkID").Value), lngEmployeeID, lngProcessID, lngPassID)
        End If
    End Sub

    ''' <summary>
    ''' Assigning the combos as value lists makes the ID cells show names and edit through
    ''' dropdowns, while the cells still hold IDs.
    ''' </summary>
    Private Sub dgEmployees_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgEmployees.InitializeLayout
        dgEmployees.DisplayLayout.Bands(0).Columns("WeldEmployeeLinkID").Hidden = True
        dgEmployees.DisplayLayout.Bands(0).Columns("WeldEmployeeLinkEmployeeID").Header.Caption = "Employees"
        dgEmployees.DisplayLayout.Bands(0).Columns("WeldEmployeeLinkEmployeeID").ValueList = cmbEmployees
        dgEmployees.DisplayLayout.Bands(0).Columns("WeldEmployeeLinkProcessID").Header.Caption = "Process"
        dgEmployees.DisplayLayout.Bands(0).Columns("WeldEmployeeLinkProcessID").ValueList = cmbProcess
        dgEmployees.DisplayLayout.Bands(0).Columns("WeldEmployeeLinkProcessID").Width = 150
        dgEmployees.DisplayLayout.Bands(0).Columns("WeldEmployeeLinkPassID").Header.Caption = "Pass"
        dgEmployees.DisplayLayout.Bands(0).Columns("WeldEmployeeLinkPassID").ValueList = cmbPasses
        dgEmployees.DisplayLayout.Bands(0).Columns("WeldEmployeeLinkPassID").Width = 100
        dgEmployees.DisplayLayout.Bands(0).Columns("WeldID").Hidden = True
    End Sub

#End Region

#Region " Compliance Checks "

    ''' <summary>
    ''' Comply and DNC exclude each other. Unchecking one leaves the other as it is, so both can be
    ''' unchecked.
    ''' </summary>
    Private Sub chkComply_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkComply.CheckStateChanged
        If chkComply.Checked = True Then
            chkDNC.Checked = False
        End If
    End Sub

    Private Sub chkDNC_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDNC.CheckStateChanged
        If chkDNC.Checked = True Then
            chkComply.Checked = False
        End If
    End Sub

#End Region

#Region " Form Events "

    ''' <summary>
    ''' Both dates start at the current time. The load order matters: lists first, then the
    ''' tied-employee grid, and the weld's own values last.
    ''' </summary>
    Private Sub frmWeldEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dtDate.Value = Now
        dtInspected.Value = Now

        PopulatecmbWeldType(1)
        PopulatecmbStatus(1)
        PopulatecmbProcedures(1)
        PopulateParts(0, 0)

        PopulatedgNDT()
        PopulatePasses()
        PopulateEmployees()
        PopulateProcesses()
        PopulatedgEmployees()
        ' Runs after every list is filled, so the values it loads can match items already in the
        ' combos.
        PopluateForm(gWeldID)

    End Sub


#End Region

#Region " Explorer Bar "

    ''' <summary>
    ''' Picks the action by the item's exact text. Copy and Repair call SaveData with their
    ''' respective flags. Save / Exit closes the form only when the save succeeds. Delete removes
    ''' the active tied-employee row, and skips a new row whose first cell, the link ID, is still
    ''' empty.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        Select Case e.Item.Text
            Case "Copy"
                SaveData(True, False)
            Case "Repair"
                SaveData(False, True)
            Case "Save / Exit"
                If SaveData(False, False) = True Then
                    Me.Close()
                Else
                    lblMsg.Text = "Error all fields in red are required."
                End If
            Case "Save"
                If SaveData(False, False) = True Then
                    lblMsg.Text = "Weld saved."
                Else
                    lblMsg.Text = "Error all fields in red are required."
                End If
            Case "Exit"
                Me.Close()
            Case "Delete"
                If dgEmployees.ActiveRow IsNot Nothing AndAlso dgEmployees.ActiveRow.Cells(0).Value IsNot DBNull.Value Then
                    Dim lngWeldEmployeeLinkID As Long = CLng(dgEmployees.ActiveRow.Cells(0).Value)
                    WeldEmployeeLinkDelete(lngWeldEmployeeLinkID)
                    PopulatedgEmployees()
                End If
        End Select
    End Sub

#End Region

#Region " BUG FIXER "


    ''' <summary>
    ''' Checking enables the inspection date and resets it to now. Unchecking disables it but keeps
    ''' the last value.
    ''' </summary>
    Private Sub chkInspected_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkInspected.CheckedChanged
        If chkInspected.Checked = True Then
            dtInspected.Enabled = True
            dtInspected.Value = Now
        Else
            dtInspected.Enabled = False
        End If
    End Sub
#End Region

End Class
