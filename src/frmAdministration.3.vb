' This code drives the grids on the administration form for hydro hours, the hydro summary,
' variation materials and work hours. Each Populate method loads a job's DataSet through
' clsDatabaseFunctions and binds it to its grid. Binding raises the layout handlers, which set
' captions, formats and editability by column position, and the row handlers, which set the
' initial colours. Update handlers recompute derived cells and write the row back through
' clsDatabaseFunctions. Work-hour deletions are split over two events that share
' mlstDeletedWorkHours. Column indices are fixed numbers repeated across these handlers, so moving
' a column means changing every handler that uses it.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports ApplicationVariables
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports ValtatiaGeneric

Partial Public Class frmAdministration
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each entry is a two-element array: the row id from cell 0 and the value ChargeTypeCheck
    ''' returns for cell 3. BeforeRowsDeleted fills the list and AfterRowsDeleted uses it and then
    ''' empties it.
    ''' </summary>
    Private mlstDeletedWorkHours As New System.Collections.Generic.List(Of Object())

    Private Sub dgHydroHours_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles dgHydroHours.InitializeRow
        'insert appropriate charge type from charges table
        Dim aHydroHoursDataSet As New aHydroHoursDataSet
        Dim aHydroHoursDataAdapter As New aHydroHoursDataAdapter
        Dim aChargeTypeDataSet As New aChargeTypeDataSet
        Dim aChargeTypeDataAdapter As New aChargeTypeDataAdapter

        ' This runs only while blnFormLoad is True. Any exception is swallowed, and the Type cell
        ' then keeps whatever value it had.
        Try
            If blnFormLoad = True Then
                ' The row's first cell is the key used to look up its hydro hours record.
                aHydroHoursDataAdapter.Fill(aHydroHoursDataSet, e.Row.Cells(0).Value)
                If aHydroHoursDataSet.Tables(0).Rows.Count > 0 Then
                    ' Column 4 of the first hydro hours row is the key for the charge-type lookup,
                    ' and column 1 of the first charge-type row becomes the displayed Type.
                    aChargeTypeDataAdapter.Fill(aChargeTypeDataSet, aHydroHoursDataSet.Tables(0).Rows(0)(4))
                    e.Row.Cells("Type").Value = aChargeTypeDataSet.Tables(0).Rows(0)(1)
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PopulateHydroSummary(ByVal lngJobID As Long)

        Try
            Dim HydroSummaryDataset As DataSet
            ' Any failure clears the grid and is reported.
            HydroSummaryDataset = clsDatabaseFunctions.HydroSummaryGetDataset(lngJobID)

            ' Setting DataSource raises InitializeLayout and then InitializeRow for each row,
            ' which set up the columns and the red variance colouring.
            dgHydroSummary.DataSource = HydroSummaryDataset
            dgHydroSummary.DataBind()
        Catch ex As Exception
            dgHydroSummary.DataSource = Nothing
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub dgHydroSummary_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgHydroSummary.AfterCellUpdate
        Dim dblFactor As Double
        Dim dblQty As Double
        Dim dblQuotedHrs As Double
        Dim dblTotalHrs As Double
        Dim dblCost As Double
        Dim dblTotalCost As Double

        Try
            ' The handler acts only when Charge (cell 3) or Quoted Hrs (cell 5) is the active
            ' cell. These are the only columns not set to NoEdit in InitializeLayout, and this
            ' check also ignores the handler's own writes to cells 6 to 8.
            If e.Cell.Row.Cells(3).IsActiveCell Or e.Cell.Row.Cells(5).IsActiveCell Then
                dblFactor = e.Cell.Row.Cells(3).Value
                dblQty = e.Cell.Row.Cells(4).Value
                dblQuotedHrs = e.Cell.Row.Cells(5).Value

                ' Worked example: Charge 50, Hours 10 and Quoted 12 give variance 2, Total 500 and
                ' Variance ($) 100, shown in black. With Quoted 8 instead, variance is -2 and
                ' Variance ($) is -100, and both show in red.
                dblTotalHrs = dblQuotedHrs - dblQty

                If dblTotalHrs < 0 Then
                    e.Cell.Row.Cells(6).Appearance.ForeColor = Color.Red
                    e.Cell.Row.Cells(8).Appearance.ForeColor = Color.Red
                Else
                    e.Cell.Row.Cells(6).Appearance.ForeColor = Color.Black
                    e.Cell.Row.Cells(8).Appearance.ForeColor = Color.Black
                End If

                ' Both costs use the unrounded hours difference, and that same value is sent to
                ' the database. Only the displayed variance in cell 6 is rounded.
                dblTotalCost = dblFactor * dblTotalHrs
                dblCost = dblFactor * dblQty

                ' The handler is detached because writing cells 6 to 8 would raise AfterCellUpdate
                ' again. The Finally block re-attaches it even when one of the writes throws.
                RemoveHandler dgHydroSummary.AfterCellUpdate, AddressOf dgHydroSummary_AfterCellUpdate
                Try
                    ' CInt uses banker's rounding, so a difference of 2.5 is shown as 2 and 3.5 is
                    ' shown as 4.
                    e.Cell.Row.Cells(6).Value = CInt(dblQuotedHrs - dblQty)        'ie variance hrs
                    e.Cell.Row.Cells(7).Value = Decimal.Parse(dblCost)
                    e.Cell.Row.Cells(8).Value = Decimal.Parse(dblTotalCost)       'hrs x variance (ie total cost)
                Finally
                    AddHandler dgHydroSummary.AfterCellUpdate, AddressOf dgHydroSummary_AfterCellUpdate
                End Try

                'update db
                If Not clsDatabaseFunctions.HydroSummaryUpdate(e.Cell.Row.Cells(0).Value, dblFactor, dblQty, dblQuotedHrs, dblTotalHrs, dblCost, dblTotalCost, True) Then Throw New Exception("The database did not save the change.")

                'total
                lblTotalHydro.Text = "Total (ex gst) = " & String.Format("{0:C}", clsDatabaseFunctions.HydroSummaryGetRunningTotal(gJobID))
            End If
        Catch ex As StackOverflowException
            ' Any failure here, including a False result from HydroSummaryUpdate, is only
            ' reported. Cells 6 to 8 keep the values already written to them.
            MessageBox.Show(ex.Message)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub dgHydroSummary_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgHydroSummary.InitializeLayout
        dgHydroSummary.DisplayLayout.BorderStyle = CType(11, UIElementBorderStyle)
        ' Column 0 holds the row id that AfterCellUpdate passes to HydroSummaryUpdate. It is
        ' hidden but must stay first.
        dgHydroSummary.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dgHydroSummary.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Type"
        dgHydroSummary.DisplayLayout.Bands(0).Columns(1).Width = 300
        dgHydroSummary.DisplayLayout.Bands(0).Columns(1).CellActivation = Activation.NoEdit
        dgHydroSummary.DisplayLayout.Bands(0).Columns(2).Hidden = True

        dgHydroSummary.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Charge"
        dgHydroSummary.DisplayLayout.Bands(0).Columns(3).Format = "c"
        dgHydroSummary.DisplayLayout.Bands(0).Columns(3).CellAppearance.TextHAlign = HAlign.Right
        ' Blue marks the two editable inputs, Charge and Quoted Hrs. Every other visible column is
        ' NoEdit because AfterCellUpdate derives it.
        dgHydroSummary.DisplayLayout.Bands(0).Columns(3).CellAppearance.ForeColor = Color.Blue

        dgHydroSummary.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Hours"
        dgHydroSummary.DisplayLayout.Bands(0).Columns(4).CellAppearance.TextHAlign = HAlign.Right
        dgHydroSummary.DisplayLayout.Bands(0).Columns(4).CellActivation = Activation.NoEdit

        dgHydroSummary.DisplayLayout.Bands(0).Columns(5).Header.Caption = "Quoted Hrs"
        dgHydroSummary.DisplayLayout.Bands(0).Columns(5).CellAppearance.ForeColor = Color.Blue
        dgHydroSummary.DisplayLayout.Bands(0).Columns(5).CellAppearance.TextHAlign = HAlign.Right

        dgHydroSummary.DisplayLayout.Bands(0).Columns(6).Header.Caption = "Variance"
        dgHydroSummary.DisplayLayout.Bands(0).Columns(6).CellActivation = Activation.NoEdit
        dgHydroSummary.DisplayLayout.Bands(0).Columns(6).CellAppearance.TextHAlign = HAlign.Right

        dgHydroSummary.DisplayLayout.Bands(0).Columns(7).Header.Caption = "Total"
        dgHydroSummary.DisplayLayout.Bands(0).Columns(7).Format = "c"
        dgHydroSummary.DisplayLayout.Bands(0).Columns(7).CellAppearance.TextHAlign = HAlign.Right
        dgHydroSummary.DisplayLayout.Bands(0).Columns(7).CellActivation = Activation.NoEdit

        dgHydroSummary.DisplayLayout.Bands(0).Columns(8).Header.Caption = "Variance ($)"
        dgHydroSummary.DisplayLayout.Bands(0).Columns(8).Format = "c"
        dgHydroSummary.DisplayLayout.Bands(0).Columns(8).CellAppearance.TextHAlign = HAlign.Right
        dgHydroSummary.DisplayLayout.Bands(0).Columns(8).CellActivation = Activation.NoEdit
    End Sub

    Private Sub dgHydroSummary_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles dgHydroSummary.InitializeRow
        Try
            ' This sets only the initial red for negative variance cells. From then on
            ' AfterCellUpdate switches cells 6 and 8 between red and black. Any exception is
            ' ignored.
            If e.Row.Cells(6).Value < 0 Then
                e.Row.Cells(6).Appearance.ForeColor = Color.Red
            End If
            If e.Row.Cells(8).Value < 0 Then
                e.Row.Cells(8).Appearance.ForeColor = Color.Red
            End If
        Catch ex As Exception

        End Try

    End Sub

    'variation - materials
    Private Sub PopulatedgVariationMaterials(ByVal intJobID As Integer)

        Try
            Dim VariationMaterialsDataset As DataSet

            ' Errors are swallowed here, so after a failed load the grid keeps the data it was
            ' showing before.
            VariationMaterialsDataset = clsDatabaseFunctions.VariationMaterialGetDataset(intJobID)

            dgVariationMaterials.DataSource = VariationMaterialsDataset
            dgVariationMaterials.DataBind()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub dgVariationMaterials_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgVariationMaterials.AfterCellUpdate

        ' This runs for any cell edit in the row. For example, cell 10 = 5 and cell 8 = 20 give
        ' cell 9 = 100 and cell 11 = 5.5, because cell 11 is cell 10 times 1.1.
        Try
            'set amount = qty * dd
            Dim dblQty As Double
            Dim dblDD As Double

            dblQty = e.Cell.Row.Cells(10).Value
            dblDD = e.Cell.Row.Cells(8).Value

            ' The handler is detached while cells 9 and 11 are written so those writes do not
            ' raise this handler again. Finally re-attaches it even if a write fails.
            RemoveHandler dgVariationMaterials.AfterCellUpdate, AddressOf dgVariationMaterials_AfterCellUpdate
            Try
                e.Cell.Row.Cells(9).Value = Decimal.Parse(dblQty * dblDD)
                e.Cell.Row.Cells(11).Value = Decimal.Parse(dblQty * 1.1)
            Finally
                AddHandler dgVariationMaterials.AfterCellUpdate, AddressOf dgVariationMaterials_AfterCellUpdate
            End Try

        Catch ex As Exception
        End Try

    End Sub

    Private Sub dgVariationMaterials_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles dgVariationMaterials.AfterRowUpdate
        Try
            'add or update record
            Dim dblIncCost As Double
            Dim dblExCost As Double
            Dim dblDD As Double
            Dim dblQty As Double

            Dim strTempID As String
            Dim strTempDate As Date
            Dim strTempMaterial As String
            Dim strTempHeatNo As String
            Dim strTempHeatCert As String
            Dim strTempSupplier As String
            Dim intTempDD As Integer
            Dim intTempJob As Integer

            ' All the values are read by column position. InitializeLayout uses the same positions
            ' for its captions.
            strTempID = e.row.Cells.Item(1).Value
            strTempDate = e.Row.Cells.Item(2).Value
            intTempDD = e.Row.Cells.Item(3).Value
            strTempMaterial = e.Row.Cells.Item(4).Value
            strTempSupplier = e.Row.Cells.Item(5).Value
            strTempHeatNo = e.Row.Cells.Item(6).Value
            strTempHeatCert = e.Row.Cells.Item(7).Value

            dblQty = e.Row.Cells.Item(8).Value
            dblDD = e.Row.Cells.Item(9).Value
            dblExCost = e.Row.Cells.Item(10).Value
            dblIncCost = e.Row.Cells.Item(11).Value

            intTempJob = gJobID

            ' A DBNull id in cell 0 marks a row that has never been saved, so it is inserted. Any
            ' other id updates the existing record.
            If e.Row.Cells(0).Value Is DBNull.Value Then
                If Not clsDatabaseFunctions.VariationMaterialInsert(strTempID, strTempDate, strTempMaterial, intTempDD, strTempSupplier, strTempHeatNo, strTempHeatCert, dblQty, dblDD, dblExCost, dblIncCost, intTempJob) Then Throw New Exception("The database did not save the change.")
                ' Reloading after an insert gives the new row the id the database assigned.
                ' Without the reload, cell 0 would stay DBNull and the row's next edit would
                ' insert it a second time.
                PopulatedgVariationMaterials(gJobID)
            Else
                If Not clsDatabaseFunctions.VariationMaterialUpdate(e.Row.Cells(0).Value, strTempID, strTempDate, strTempMaterial, intTempDD, strTempSupplier, strTempHeatNo, strTempHeatCert, dblQty, dblDD, dblExCost, dblIncCost, intTempJob) Then Throw New Exception("The database did not save the change.")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub dgVariationMaterials_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgVariationMaterials.InitializeLayout
        dgVariationMaterials.DisplayLayout.BorderStyle = CType(11, UIElementBorderStyle)
        ' EditAndSelectText selects a cell's existing text when it is clicked, so typing replaces
        ' the old value.
        dgVariationMaterials.DisplayLayout.Override.CellClickAction = CellClickAction.EditAndSelectText
        dgVariationMaterials.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dgVariationMaterials.DisplayLayout.Bands(0).Columns(1).Header.Caption = "PO"
        dgVariationMaterials.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Date"
        ' Now is read once, when the layout is initialized. Every new row gets that same moment as
        ' its default date, not the time the row was added.
        dgVariationMaterials.DisplayLayout.Bands(0).Columns(2).DefaultCellValue = Now
        dgVariationMaterials.DisplayLayout.Bands(0).Columns(2).CellAppearance.TextHAlign = HAlign.Center
        dgVariationMaterials.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Supplier"
        ' cmbCompany provides the dropdown list for column 3, so the cell holds the list item's
        ' value, not free text.
        dgVariationMaterials.DisplayLayout.Bands(0).Columns(3).ValueList = cmbCompany
        dgVariationMaterials.DisplayLayout.Bands(0).Columns(4).Header.Caption = "DD"
        dgVariationMaterials.DisplayLayout.Bands(0).Columns(5).Header.Caption = "Material"
        dgVariationMaterials.DisplayLayout.Bands(0).Columns(6).Header.Caption = "Heat No."
        dgVariationMaterials.DisplayLayout.Bands(0).Columns(7).Header.Caption = "Heat Cert"
        dgVariationMaterials.DisplayLayout.Bands(0).Columns(8).Header.Caption = "Qty"

        dgVariationMaterials.DisplayLayout.Bands(0).Columns(9).Header.Caption = "Amount"
        ' Columns 9 and 11 are Disabled because AfterCellUpdate computes them.
        dgVariationMaterials.DisplayLayout.Bands(0).Columns(9).CellActivation = Activation.Disabled

        dgVariationMaterials.DisplayLayout.Bands(0).Columns(9).Format = "c"
        dgVariationMaterials.DisplayLayout.Bands(0).Columns(9).CellAppearance.TextHAlign = HAlign.Right

        dgVariationMaterials.DisplayLayout.Bands(0).Columns(10).Header.Caption = "Cost(ex)"
        dgVariationMaterials.DisplayLayout.Bands(0).Columns(10).Format = "c"
        dgVariationMaterials.DisplayLayout.Bands(0).Columns(10).CellAppearance.TextHAlign = HAlign.Right

        dgVariationMaterials.DisplayLayout.Bands(0).Columns(11).Header.Caption = "Cost(inc)"
        dgVariationMaterials.DisplayLayout.Bands(0).Columns(11).Format = "c"
        dgVariationMaterials.DisplayLayout.Bands(0).Columns(11).CellAppearance.TextHAlign = HAlign.Right
        dgVariationMaterials.DisplayLayout.Bands(0).Columns(11).CellActivation = Activation.Disabled

        dgVariationMaterials.DisplayLayout.Bands(0).Columns(12).Hidden = True

    End Sub

    'work hours
    Private Sub PopulatedgWorkHours(ByVal lngJobID As Long)

        Try
            Dim WorkHoursDataset As DataSet
            ' As with variation materials, a load failure is swallowed and the grid keeps its
            ' previous data.
            WorkHoursDataset = clsDatabaseFunctions.WorkHoursGetDataset(lngJobID)

            dgWorkHours.DataSource = WorkHoursDataset
            dgWorkHours.DataBind()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub dgWorkHours_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles dgWorkHours.BeforeRowsDeleted
        Try
            ' The id and charge type are captured here because the rows are gone by the time
            ' AfterRowsDeleted runs; mlstDeletedWorkHours carries them across. Every row selected
            ' for deletion is recorded.
            llngID = 0
            ' A new row that was never saved (DBNull id) is not recorded, so AfterRowsDeleted
            ' makes no database call for it.
            mlstDeletedWorkHours.Clear()
            For Each ugRow As UltraGridRow In e.Rows
                If ugRow.Cells(0).Value IsNot DBNull.Value Then
                    ' The second element is the charge value for the row's cell 3.
                    ' AfterRowsDeleted later passes it to WorkHoursDelete as the type argument.
                    mlstDeletedWorkHours.Add(New Object() {ugRow.Cells(0).Value, clsDatabaseFunctions.ChargeTypeCheck(ugRow.Cells(3).Value, "")})
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub dgWorkHours_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgWorkHours.AfterRowsDeleted
        Try
            ' Every recorded row is deleted in the database one at a time. A failed delete shows a
            ' message and the loop goes on with the remaining rows.
            For Each objDeleted As Object() In mlstDeletedWorkHours
                llngID = objDeleted(0)
                llngTypeID = objDeleted(1)
                ' An id of 0 or less is skipped, so no database call is made for it.
                If llngID > 0 Then
                    If Not clsDatabaseFunctions.WorkHoursDelete(llngID, ApplicationVariables.gJobID, llngTypeID) Then MessageBox.Show("The work hours row could not be deleted.")
                End If
            Next
            ' Clearing the list stops a later deletion from deleting these rows again. If an
            ' exception skips this line, BeforeRowsDeleted clears the list before the next
            ' deletion anyway.
            mlstDeletedWorkHours.Clear()


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub dgWorkHours_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles dgWorkHours.AfterRowUpdate
        'add or update record
        Dim dblCharge As Double
        Dim dblHours As Double
        Dim dblTotal As Double

        Dim dtmStartDate As Date
        Dim strTempType As String
        Dim intTempJobID As Integer

        Try
            'use a function to find the charge for the corresponding charge type
            'type, charged by, hours, jobid, notes


            dtmStartDate = e.Row.Cells(1).Value
            ' The Type value is sent to the insert or update call as it is, while the charge below
            ' is looked up from the cell's display text.
            strTempType = e.Row.Cells(2).Value
            dblHours = e.Row.Cells(4).Value
            ' The charge comes from ChargeTypeCheck on the Type cell's current text each time the
            ' row is saved, so an existing row is re-priced whenever it is saved again.
            dblCharge = clsDatabaseFunctions.ChargeTypeCheck(e.Row.Cells("Type").Text, "")
            intTempJobID = gJobID
            dblTotal = dblHours * dblCharge
            Dim strNotes As String

            ' Notes in cell 5 may be DBNull on a new row, so that case is replaced before the
            ' value is passed to the database.
            If e.Row.Cells(5).Value IsNot DBNull.Value Then
                strNotes = e.Row.Cells(5).Value
            Else
                strNotes = 0
            End If
            ' As in the other grids, a DBNull id in cell 0 means the row is inserted, and any
            ' other id updates it.
            If e.Row.Cells(0).Value Is DBNull.Value Then
                If Not clsDatabaseFunctions.WorkHoursInsert(dtmStartDate, strTempType, dblHours, dblCharge, intTempJobID, strNotes) Then Throw New Exception("The database did not save the change.")
            Else
                If Not clsDatabaseFunctions.WorkHoursUpdate(e.Row.Cells(0).Value, dtmStartDate, strTempType, dblHours, dblCharge, strNotes) Then Throw New Exception("The database did not save the change.")
            End If


        Catch ex As Exception
            ' A False result from either database call is turned into an exception above, so the
            ' user sees it here as a message box.
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
