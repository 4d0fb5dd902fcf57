' Edits one order and its linked parts, jobs and suppliers, using three grids and an explorer bar
' of actions. The shared global gOrderID drives everything: zero means the order is not saved yet,
' so only the header fields can be filled in, and a positive value lets the grids load and the
' linking actions run. Each linking action opens a selection dialog, reads a "::"-separated ID
' list from a global once the dialog closes, writes the links through clsDatabaseFunctions and
' then rebinds the affected grid from the database. Part deletions are split across two grid
' events that share the lngIDs list.
Imports ValtatiaGeneric

Public Class frmOrderEdit
#Region "Members"
    Private intIndex As Integer
    ''' <summary>
    ''' Holds the OrderPartIDs between BeforeRowsDeleted and AfterRowsDeleted. An ID of 0 means no
    ''' ID was captured, and nothing is deleted for it.
    ''' </summary>
    Private lngIDs As New System.Collections.Generic.List(Of Long)
#End Region
#Region "Events"

    ''' <summary>
    ''' Sets the header defaults first, then fills the grids, and loads the saved order last so its
    ''' stored values replace those defaults.
    ''' </summary>
    Private Sub frmOrderEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtNumber.Focus()
        ' Default date for a new order; PopulateForm overwrites it when gOrderID points at an
        ' existing order.
        dtDate.Value = Now
        ' The linking actions insert rows keyed by gOrderID, so they stay hidden until the order
        ' has been saved and has an ID.
        If gOrderID > 0 Then
            UltraExplorerBar1.Groups(0).Items("Select Parts").Visible = True
            UltraExplorerBar1.Groups(0).Items("Select Jobs").Visible = True
            UltraExplorerBar1.Groups(0).Items("Select Suppliers").Visible = True
        Else
            UltraExplorerBar1.Groups(0).Items("Select Parts").Visible = False
            UltraExplorerBar1.Groups(0).Items("Select Jobs").Visible = False
            UltraExplorerBar1.Groups(0).Items("Select Suppliers").Visible = False
        End If
        PopulatedgSuppliers()
        PopulatedgJobs()
        PopulatedgParts()
        PopulateForm(gOrderID)
    End Sub

    ''' <summary>
    ''' Loads the jobs grid only for a saved order. Any exception is swallowed, so on failure the
    ''' grid keeps whatever it showed before.
    ''' </summary>
    Private Sub PopulatedgJobs()
        Try
            If gOrderID > 0 Then
                ' The same call is made with a specific job ID in the Select Jobs action to test
                ' whether one link exists; here the second argument is 0.
                Dim ds As DataSet = clsDatabaseFunctions.OrderJobsGetDataset(gOrderID, 0)
                dgJobs.DataSource = ds
                dgJobs.DataBind()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Runs when the grid binds. It hides the key columns and renames the visible ones. The column
    ''' names must match those returned by OrderJobsGetDataset, or indexing a missing column throws.
    ''' </summary>
    Private Sub dgJobs_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgJobs.InitializeLayout
        Me.dgJobs.DisplayLayout.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)
        Me.dgJobs.DisplayLayout.Bands(0).Columns("OrderJobsID").Hidden = True
        Me.dgJobs.DisplayLayout.Bands(0).Columns("JobNumber").Header.Caption = "Job Number"
        Me.dgJobs.DisplayLayout.Bands(0).Columns("JobDescription").Header.Caption = "Job Description"
        Me.dgJobs.DisplayLayout.Bands(0).Columns("JobDate").Header.Caption = "Date"
        Me.dgJobs.DisplayLayout.Bands(0).Columns("CompanyName").Header.Caption = "Customer"
        Me.dgJobs.DisplayLayout.Bands(0).Columns("JobID").Hidden = True
        Me.dgJobs.DisplayLayout.Bands(0).Columns("OrderID").Hidden = True
    End Sub

    ''' <summary>
    ''' Unlike PopulatedgJobs, this has no Try, so a database error here reaches the caller.
    ''' </summary>
    Private Sub PopulatedgParts()
        If gOrderID > 0 Then
            Dim ds As DataSet = clsDatabaseFunctions.OrderPartsGetDataset(gOrderID, 0)
            dgParts.DataSource = ds
            dgParts.DataBind()
        End If
    End Sub

    ''' <summary>
    ''' Writes an edited quantity straight to the database. The check on IsActiveCell makes only an
    ''' edit the user made in the quantity cell trigger a save.
    ''' </summary>
    Private Sub dgParts_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgParts.AfterCellUpdate
        If e.Cell.Row.Cells("OrderPartQuantity").IsActiveCell Then
            Dim qty As Double
            ' A value that does not parse as a number is not saved. For example, "abc" exits here,
            ' while "2.5" is saved as 2.5 for that row's OrderPartID.
            If Not Double.TryParse(Convert.ToString(e.Cell.Row.Cells("OrderPartQuantity").Value), qty) Then Exit Sub
            clsDatabaseFunctions.OrderPartsUpdate(CLng(e.Cell.Row.Cells("OrderPartID").Value), qty, True, 0, 0)
        End If
    End Sub

    ''' <summary>
    ''' Deletes from the database every ID that BeforeRowsDeleted captured. The loop stops at the
    ''' first delete that reports failure, so IDs after it in the list are not attempted.
    ''' </summary>
    Private Sub dgParts_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgParts.AfterRowsDeleted
        Try
            For Each id As Long In Me.lngIDs
                ' An ID of 0 or less is skipped, following the rule on lngIDs.
                If id > 0 AndAlso Not clsDatabaseFunctions.OrderPartsDelete(id) Then
                    Throw New Exception("The database did not delete it.")
                End If
            Next
        Catch ex As Exception
            MessageBox.Show("The part could not be deleted: " & ex.Message, "Delete Part", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The reload is queued with BeginInvoke rather than run directly, so the grid finishes
            ' its own delete handling before it is rebound. After the reload, any rows whose
            ' delete did not happen show again.
            Me.BeginInvoke(New MethodInvoker(AddressOf PopulatedgParts))
        End Try
    End Sub

    Private Sub dgParts_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles dgParts.BeforeRowsDeleted
        Try
            ' The deleted row's OrderPartID has to be read here, while the row is still in the
            ' grid, because AfterRowsDeleted gets no row to read. Every deleted row's ID is
            ' kept, so each deleted row removes its order part in the database.
            Me.lngIDs.Clear()
            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In e.Rows
                ' A row with a null OrderPartID has no database record to delete, so it adds no
                ' ID.
                If Not IsDBNull(row.Cells("OrderPartID").Value) Then
                    Me.lngIDs.Add(CLng(row.Cells("OrderPartID").Value))
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only the quantity column stays visible and editable; the part number is shown but disabled.
    ''' This keeps AfterCellUpdate the only path by which the grid edits an order part.
    ''' </summary>
    Private Sub dgParts_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgParts.InitializeLayout
        Me.dgParts.DisplayLayout.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)
        Me.dgParts.DisplayLayout.Bands(0).Columns("OrderPartID").Hidden = True
        Me.dgParts.DisplayLayout.Bands(0).Columns("PartNumber").Header.Caption = "Part Number"
        Me.dgParts.DisplayLayout.Bands(0).Columns("PartNumber").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Me.dgParts.DisplayLayout.Bands(0).Columns("OrderPartQuantity").Header.Caption = "Quantity"
        Me.dgParts.DisplayLayout.Bands(0).Columns("OrderPartQuantity").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgParts.DisplayLayout.Bands(0).Columns("OrderID").Hidden = True
        Me.dgParts.DisplayLayout.Bands(0).Columns("PartID").Hidden = True
        Me.dgParts.DisplayLayout.Bands(0).Columns("PartDescription").Hidden = True
        Me.dgParts.DisplayLayout.Bands(0).Columns("OrderPartReceiveQuantity").Hidden = True
        Me.dgParts.DisplayLayout.Bands(0).Columns("OrderPartBackOrderQuantity").Hidden = True
    End Sub

    ''' <summary>
    ''' Builds the supplier query by joining each order-supplier link to its company, filtered by
    ''' the current gOrderID. It runs even when gOrderID is 0.
    ''' </summary>
    Private Sub PopulatedgSuppliers()
        Dim strSQL As String = "SELECT aOrderSuppliers.OrderSuppliersID, xCompanies.CompanyCode, xCompanies.CompanyName, " & _
                                "aOrderSuppliers.OrderSuppliersPrimary, aOrderSuppliers.OrderSuppliersNote, " & _
                                "aOrderSuppliers.OrderSuppliersIsEmailed, aOrderSuppliers.OrderSuppliersEmailedDate, " & _
                                "aOrderSuppliers.OrderSuppliersIsFollowup, aOrderSuppliers.OrderSuppliersFollowupDate, " & _
                                "aOrderSuppliers.OrderID, xCompanies.CompanyEmail, aOrderSuppliers.OrderSuppliersSupplierID " & _
                                "FROM aOrderSuppliers INNER JOIN xCompanies ON aOrderSuppliers.OrderSuppliersSupplierID = xCompanies.CompanyID " & _
                                "WHERE(aOrderSuppliers.OrderID = " & gOrderID & ")"
        Dim ds As DataSet = clsDatabaseFunctions.SQLExecuteDataset(strSQL)
        dgSuppliers.DataSource = ds
        dgSuppliers.DataBind()
    End Sub

    ''' <summary>
    ''' Makes the unbound "Select" checkbox behave as a single choice. A change in one row clears
    ''' the box in every other row and records that row's supplier ID in gSupplierID. Only the
    ''' checkbox column is both visible and enabled, so it is in practice the only cell that raises
    ''' this event.
    ''' </summary>
    Private Sub dgSuppliers_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgSuppliers.CellChange
        For i As Integer = 0 To dgSuppliers.Rows.Count - 1
            If i <> e.Cell.Row.Index Then
                dgSuppliers.Rows(i).Cells("CheckBoxColumn").SetValue(False, False)
            Else
                gSupplierID = CLng(e.Cell.Row.Cells("OrderSuppliersSupplierID").Value)
            End If
        Next
    End Sub

    Private Sub dgSuppliers_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgSuppliers.InitializeLayout
        Me.dgSuppliers.DisplayLayout.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)
        Me.dgSuppliers.DisplayLayout.Bands(0).Columns("OrderSuppliersID").Hidden = True
        Me.dgSuppliers.DisplayLayout.Bands(0).Columns("CompanyCode").Header.Caption = "Company Code"
        Me.dgSuppliers.DisplayLayout.Bands(0).Columns("CompanyCode").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Me.dgSuppliers.DisplayLayout.Bands(0).Columns("CompanyName").Header.Caption = "Company Name"
        Me.dgSuppliers.DisplayLayout.Bands(0).Columns("CompanyName").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Me.dgSuppliers.DisplayLayout.Bands(0).Columns("OrderSuppliersPrimary").Header.Caption = "Prefer"
        Me.dgSuppliers.DisplayLayout.Bands(0).Columns("OrderSuppliersPrimary").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Me.dgSuppliers.DisplayLayout.Bands(0).Columns("OrderSuppliersNote").Header.Caption = "Note"
        Me.dgSuppliers.DisplayLayout.Bands(0).Columns("OrderSuppliersNote").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Me.dgSuppliers.DisplayLayout.Bands(0).Columns("OrderSuppliersIsEmailed").Hidden = True
        Me.dgSuppliers.DisplayLayout.Bands(0).Columns("OrderSuppliersEmailedDate").Hidden = True
        Me.dgSuppliers.DisplayLayout.Bands(0).Columns("OrderSuppliersIsFollowup").Hidden = True
        Me.dgSuppliers.DisplayLayout.Bands(0).Columns("OrderSuppliersFollowupDate").Hidden = True
        Me.dgSuppliers.DisplayLayout.Bands(0).Columns("OrderID").Hidden = True
        Me.dgSuppliers.DisplayLayout.Bands(0).Columns("CompanyEmail").Header.Caption = "Email"
        Me.dgSuppliers.DisplayLayout.Bands(0).Columns("CompanyEmail").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Me.dgSuppliers.DisplayLayout.Bands(0).Columns("OrderSuppliersSupplierID").Hidden = True
        ' The checkbox column is unbound and is added after the layout is set up. The Try keeps a
        ' failure in adding or styling it from breaking the grid setup.
        Try
            '' adding the checkbox column
            Me.dgSuppliers.DisplayLayout.Bands(0).Columns.Add("CheckBoxColumn", "Select")
            Me.dgSuppliers.DisplayLayout.Bands(0).Columns("CheckBoxColumn").DataType = GetType(Boolean)
            Me.dgSuppliers.DisplayLayout.Bands(0).Columns("CheckBoxColumn").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Inserts the order when gOrderID is 0 and otherwise updates it. The update passes only the
    ''' description and the complete flag, so number and date cannot change after the first save,
    ''' which is why PopulateForm disables those fields. The return value is always 0; callers use
    ''' gOrderID instead.
    ''' </summary>
    Private Function SaveOrder() As Long
        Dim strDescription As String = txtDescription.Text
        Dim strNumber As String = txtNumber.Text
        Dim dtOrderDate As Date = CType(dtDate.Value, Date)
        Dim blnComplete As Boolean = chkComplete.Checked

        If gOrderID > 0 Then
            clsDatabaseFunctions.OrdersUpdate(gOrderID, strDescription, 0, blnComplete)
        Else
            clsDatabaseFunctions.OrdersInsert(strDescription, strNumber, dtOrderDate, 0, blnComplete)
            ' The new order's ID is found from its number and description; the newest match is
            ' the row just inserted.
            gOrderID = clsDatabaseFunctions.OrdersGetID(strNumber, strDescription)
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Loads the order header for an ID greater than 0 into the form fields. If no row is found,
    ''' the fields keep their defaults.
    ''' </summary>
    Private Sub PopulateForm(ByVal lngID As Long)
        If lngID > 0 Then
            Dim ds As New aOrdersDataSet
            Dim da As New aOrdersDataAdapter
            ' Clears any supplier chosen through the suppliers grid for a previously loaded order.
            gSupplierID = Nothing
            da.Fill(ds, lngID)
            If ds.Tables(0).Rows.Count > 0 Then
                ' Number and date are locked for a saved order because SaveOrder's update path
                ' does not write them.
                Me.txtNumber.Enabled = False
                Me.dtDate.Enabled = False
                Me.txtNumber.Text = CStr(ds.Tables(0).Rows(0)("OrderNumber"))
                Me.txtDescription.Text = CStr(ds.Tables(0).Rows(0)("OrderDescription"))
                Me.dtDate.Value = ds.Tables(0).Rows(0)("OrderDate")
                Me.chkComplete.Checked = CBool(ds.Tables(0).Rows(0)("OrderComplete"))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Dispatches on the item's text, so each Case string must match the item text exactly. The
    ''' visibility block at the end runs after every action, because Save or Print can turn a new
    ''' order into a saved one and set gOrderID.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Select Case e.Item.Text
            Case "Select Parts"
                Dim frm As Form = New frmPartsSelect
                frm.ShowDialog()
                ' gsPartIDs is read as soon as the modal dialog closes. For example, "12::15"
                ' splits into "12" and "15", and each becomes a part on the order with quantity 1.
                If Not String.IsNullOrEmpty(gsPartIDs) Then
                    Dim VarPartsSplit() As String = Split(gsPartIDs, "::")
                    For i As Integer = 0 To VarPartsSplit.Length - 1
                        Try
                            ' An entry that is not a number, such as the empty piece from a
                            ' trailing "::", fails CLng and is skipped by the empty Catch, along
                            ' with any insert error for that entry.
                            Dim lngID As Long = CLng(VarPartsSplit(i))
                            clsDatabaseFunctions.OrderPartsInsert(lngID, gOrderID, True, 1, 0, 0)
                        Catch ex As Exception

                        End Try
                    Next
                    PopulatedgParts()
                End If
            Case "Select Jobs"
                Dim frm As Form = New frmJobsSelect
                frm.ShowDialog()
                ' For each chosen job, links it to the order if not already linked. It then offers
                ' to import the quoted materials of each of the job's quote sections.
                If Not String.IsNullOrEmpty(gsJobIDs) Then
                    Dim VarJobsSplit() As String = Split(gsJobIDs, "::")
                    For i As Integer = 0 To VarJobsSplit.Length - 1
                        Try
                            Dim lngID As Long = CLng(VarJobsSplit(i))
                            Dim ds As DataSet = clsDatabaseFunctions.OrderJobsGetDataset(gOrderID, lngID)
                            ' A row count of zero means this job is not yet linked to the order,
                            ' so the link is inserted. This stops a job selected twice from being
                            ' linked twice.
                            If ds.Tables(0).Rows.Count <= 0 Then
                                clsDatabaseFunctions.OrderJobsInsert(gOrderID, lngID, "")
                            End If

                            Dim ds1 As DataSet = clsDatabaseFunctions.QuoteSectionsGetDatasetByJob(lngID)
                            For j As Integer = 0 To ds1.Tables(0).Rows.Count - 1
                                Dim lngQuoteSectionID As Long = CLng(ds1.Tables(0).Rows(j)("JobSectionID"))
                                Dim ds2 As DataSet = clsDatabaseFunctions.QuoteMaterialsGetDataset(lngQuoteSectionID)
                                ' The prompt is shown once per quote section that has materials.
                                ' For example, a job with three sections where two have materials
                                ' asks twice.
                                If ds2.Tables(0).Rows.Count > 0 Then
                                    Dim dResult As DialogResult
                                    dResult = MessageBox.Show("Job selected has parts quoted. Do you want to import the parts?", "Quoted Parts", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                                    If dResult = System.Windows.Forms.DialogResult.Yes Then
                                        For k As Integer = 0 To ds2.Tables(0).Rows.Count - 1
                                            Try
                                                lngID = CLng(ds2.Tables(0).Rows(k)("PartID"))
                                                Dim dblQty As Double = CDbl(ds2.Tables(0).Rows(k)("QuoteMaterialUnit"))
                                                ' A part already on the order is not inserted again,
                                                ' so its existing quantity stays. New parts take
                                                ' their quantity from QuoteMaterialUnit.
                                                If Not clsDatabaseFunctions.OrderPartsCheckPartInOrder(gOrderID, lngID) Then
                                                    clsDatabaseFunctions.OrderPartsInsert(lngID, gOrderID, True, dblQty, 0, 0)
                                                End If
                                            Catch ex As Exception

                                            End Try
                                        Next
                                        PopulatedgParts()
                                    End If
                                End If
                            Next
                        Catch ex As Exception

                        End Try
                    Next
                    ' The jobs grid is refreshed once after all selected jobs are processed. The
                    ' parts grid is refreshed only after an accepted import.
                    PopulatedgJobs()
                End If
            Case "Select Suppliers"
                Dim frm As Form = New frmSuppliersSelect
                frm.ShowDialog()
                If Not String.IsNullOrEmpty(gsCompanyIDs) Then
                    Dim VarSuppliersSplit() As String = Split(gsCompanyIDs, "::")
                    For i As Integer = 0 To VarSuppliersSplit.Length - 1
                        Try
                            Dim lngID As Long = CLng(VarSuppliersSplit(i))
                            Dim ds As DataSet = clsDatabaseFunctions.OrderSuppliersGetDataset(gOrderID, lngID)
                            ' As with jobs, a supplier is linked only if no link for this order
                            ' and company exists yet.
                            If ds.Tables(0).Rows.Count <= 0 Then
                                clsDatabaseFunctions.OrderSuppliersInsert(gOrderID, lngID, False, "", False, Now, False, Now)
                            End If
                        Catch ex As Exception

                        End Try
                    Next
                    PopulatedgSuppliers()
                End If
            Case "Print Order"
                ' Saves first so that a new order gets an ID and the report reads current header
                ' values. The viewer opens only if the order now has an ID.
                Dim lngID As Long = SaveOrder()
                If gOrderID > 0 Then
                    ' The report path is passed through a global, so it must be set before
                    ' frmReportViewer is created and shown.
                    gRptFileName = "\Reports\rptOrderReport.rpt"
                    Dim frm As Form = New frmReportViewer
                    frm.Show()
                End If
            Case "Save"
                Dim lngID As Long = SaveOrder()
            Case "Request Pricing"
                lblMsg.Text = "Please Wait Loading..."
                ' DoEvents lets the label repaint before the dialog or the blocking export call
                ' runs.
                Application.DoEvents()
                Dim frm As Form = New frmRequestPricing
                frm.ShowDialog()
                lblMsg.Text = ""
            Case "Send To"
                lblMsg.Text = "Please Wait Sending to MYOB..."
                Application.DoEvents()
                Dim objMYOB As New clsMYOB
                Dim strItemNumber As String = ""
                Dim strDescription As String = txtDescription.Text
                Dim strSupplier As String = ""
                Dim errmsg As String = Nothing
                ' Takes the company name from the first row whose Select box is checked.
                ' CellChange normally keeps at most one box checked.
                For i As Integer = 0 To dgSuppliers.Rows.Count - 1
                    If dgSuppliers.Rows(i).Cells("CheckBoxColumn").Value = True Then
                        strSupplier = CStr(dgSuppliers.Rows(i).Cells("CompanyName").Value)
                        Exit For
                    End If
                Next

                If String.IsNullOrEmpty(strSupplier) Then
                    MessageBox.Show("You have not selected a supplier from the list", "select supplier", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    Dim dsExport As DataSet = clsDatabaseFunctions.OrderPartsGetDatasetExportMYOB(gOrderID)

                    ' Exports the order number, the rows from OrderPartsGetDatasetExportMYOB and
                    ' the chosen supplier name. On failure the method reports its reason through
                    ' errmsg, which is shown in lblMsg.
                    Dim blnResult As Boolean = objMYOB.CreateMYOBOrder(gConnectionString, strSupplier, txtNumber.Text, dsExport, strItemNumber, strDescription, errmsg)
                    If blnResult = False Then
                        lblMsg.Text = errmsg & "..."
                        Application.DoEvents()
                    Else
                        lblMsg.Text = "Sending to MYOB Complete..."
                        Application.DoEvents()
                    End If

                    Application.DoEvents()
                End If
            Case "Exit"
                Me.Close()
        End Select

        ' Repeats the check from Load so the linking actions appear as soon as an action has given
        ' the order an ID.
        If gOrderID > 0 Then
            UltraExplorerBar1.Groups(0).Items("Select Parts").Visible = True
            UltraExplorerBar1.Groups(0).Items("Select Jobs").Visible = True
            UltraExplorerBar1.Groups(0).Items("Select Suppliers").Visible = True
        Else
            UltraExplorerBar1.Groups(0).Items("Select Parts").Visible = False
            UltraExplorerBar1.Groups(0).Items("Select Jobs").Visible = False
            UltraExplorerBar1.Groups(0).Items("Select Suppliers").Visible = False
        End If
    End Sub
#End Region
End Class
