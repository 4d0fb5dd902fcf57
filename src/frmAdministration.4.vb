' Event handlers and helpers for three Infragistics grids on the administration form: job work
' hours, a per-job work summary and job variations. Layout handlers hide key columns, set captions
' and attach dropdown lists, while row handlers fill display cells or recalculate derived values.
' The summary grid recomputes variance, total and variance amount from the editable Charge and
' Quoted Hrs cells. It writes each row back through clsDatabaseFunctions and refreshes the running
' total label for gJobID. Variation deletions are captured in BeforeRowsDeleted and sent to the
' database in AfterRowsDeleted, while new rows are inserted in AfterRowUpdate. Most try blocks
' here discard exceptions silently, so a failed lookup or conversion leaves the grid unchanged
' without a message.
#Region " Using's "

Imports System.Data.Sql
Imports System.Data.SqlClient
Imports ValtatiaGeneric

#End Region

Partial Public Class frmAdministration
    Inherits System.Windows.Forms.Form

#Region " Member Variables "

    'Used to determine if form is loading or cell value has changed

#End Region

#Region " Job Allocation Hours "

    ''' <summary>
    ''' Columns are addressed by position, so the bound data must keep ID, date, task, employee ID,
    ''' quantity and name at positions 0 to 5. The Type column is appended after them and is
    ''' unbound.
    ''' </summary>
    Private Sub dgWorkHours_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgWorkHours.InitializeLayout

        '---------------------------------------------------------------------------
        ' Purpose: Initialize layout of Hours Grid
        '---------------------------------------------------------------------------

        With dgWorkHours
            .DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched

            'Hide ID
            .DisplayLayout.Bands(0).Columns(0).Hidden = True

            'Date
            .DisplayLayout.Bands(0).Columns(1).Header.Caption = "Date"
            .DisplayLayout.Bands(0).Columns(1).Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownCalendar
            ' Now() is evaluated once when the layout is initialised, so every new row added
            ' afterwards defaults to that same date and time rather than the moment the row is
            ' added.
            .DisplayLayout.Bands(0).Columns(1).DefaultCellValue() = Now()
            .DisplayLayout.Bands(0).Columns(1).Width = 70

            'Task
            .DisplayLayout.Bands(0).Columns(2).Header.Caption = "Task"
            .DisplayLayout.Bands(0).Columns(2).Width = 400

            'EmployeeID
            .DisplayLayout.Bands(0).Columns(3).Hidden = True

            'Hours
            .DisplayLayout.Bands(0).Columns(4).Header.Caption = "Quantity"
            .DisplayLayout.Bands(0).Columns(4).Width = 70
            .DisplayLayout.Bands(0).Columns(4).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            'Name
            .DisplayLayout.Bands(0).Columns(5).Header.Caption = "Name"
            ' Attaching cmbEmployees as the value list turns the Name cell into a dropdown whose
            ' value is matched against that combo's items.
            .DisplayLayout.Bands(0).Columns(5).ValueList = cmbEmployees
            .DisplayLayout.Bands(0).Columns(5).Width = 150

            'Charge Type
            Dim dsChargeType As DataSet
            .DisplayLayout.ValueLists.Add("ChargeType")
            ' Both arguments are empty strings, and each returned row becomes one dropdown item.
            dsChargeType = clsDatabaseFunctions.ChargeTypeGetDataset("", "")
            For i As Integer = 0 To dsChargeType.Tables(0).Rows.Count - 1
                ' Each item's data value is its loop position, not a key from the dataset, and its
                ' display text comes from column 1. For three charge types the items are 0, 1 and
                ' 2. InitializeRow writes display text into Type rather than these positions.
                .DisplayLayout.ValueLists("ChargeType").ValueListItems.Add(i, CStr(dsChargeType.Tables(0).Rows(i).Item(1)))
            Next i
            .DisplayLayout.ValueLists("ChargeType").DisplayStyle = Infragistics.Win.ValueListDisplayStyle.DisplayText
            ' Type is added as an unbound column, so its values are not part of the bound data and
            ' are filled per row by dgWorkHours_InitializeRow.
            .DisplayLayout.Bands(0).Columns.Add("Type", "Type")
            .DisplayLayout.Bands(0).Columns("Type").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
            .DisplayLayout.Bands(0).Columns("Type").ValueList = .DisplayLayout.ValueLists("ChargeType")
            .DisplayLayout.Bands(0).Columns("Type").Width = 100


        End With

    End Sub


    ''' <summary>
    ''' Event called when a row is initialised
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgWorkHours_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles dgWorkHours.InitializeRow

        Dim ds As New aWorkHoursDataSet
        Dim da As New aWorkHoursDataAdapter
        Dim dsValtatia As New aChargeTypeDataSet
        Dim daValtatia As New aChargeTypeDataAdapter

        Try
            ' Lookups run only while the form-level flag blnFormLoad is set, so rows initialised
            ' at other times keep whatever Type they already show.
            If blnFormLoad Then
                ' Fills the work-hours record whose key is the row's hidden ID in cell 0. A row
                ' whose ID finds no record is skipped by the count check below.
                da.Fill(ds, e.Row.Cells(0).Value)
                If ds.Tables(0).Rows.Count > 0 Then
                    ' Column 4 of the work-hours record is the key for the charge-type fill, and
                    ' column 1 of the first match becomes the Type text. If no charge type
                    ' matches, Rows(0) throws and the empty catch leaves Type blank.
                    daValtatia.Fill(dsValtatia, ds.Tables(0).Rows(0)(4))
                    e.Row.Cells("Type").Value = dsValtatia.Tables(0).Rows(0)(1)
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region " Work Summary "


    ''' <summary>
    ''' Rebinds the summary grid for one job. InitializeRow runs for each bound row, so binding also
    ''' triggers the per-row database write there. If the query fails, the previous source stays
    ''' bound and no message is shown.
    ''' </summary>
    Private Sub PopulateWorkSummary(ByVal lngJobID As Long)

        '---------------------------------------------------------------------------
        ' Purpose: Populate Work Summary Grid
        '---------------------------------------------------------------------------

        Try

            Dim ds As DataSet

            'Populate DS
            ds = clsDatabaseFunctions.WorkSummaryGetDataset(lngJobID)

            'Populate grid
            dgWorkHoursSummary.DataSource = ds
            dgWorkHoursSummary.DataBind()


        Catch ex As Exception

        End Try

    End Sub

    Private Sub dgWorkHoursSummary_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgWorkHoursSummary.AfterCellUpdate

        Dim dblQty As Double
        Dim dblRate As Double
        Dim dblQuoted As Double
        Dim dblVariance As Double
        Dim dblTotal As Double
        Dim dblVariance2 As Double

        Try
            ' Only Charge (3) and Quoted Hrs (5) can be the active cell, because the computed
            ' cells are disabled. The writes to cells 6 to 8 below raise AfterCellUpdate again,
            ' but for a cell that is not the active one, so the handler does not recurse.
            If e.Cell.IsActiveCell AndAlso (e.Cell.Row.Cells(3).IsActiveCell = True Or e.Cell.Row.Cells(5).IsActiveCell = True) Then

                ' Cells 3, 4 and 5 hold Charge, Hours and Quoted Hrs. A DBNull in any of them
                ' fails the Double conversion, and the catch then skips the whole recalculation
                ' and save.
                dblQty = e.Cell.Row.Cells(3).Value
                dblRate = e.Cell.Row.Cells(4).Value
                dblQuoted = e.Cell.Row.Cells(5).Value
                ' Worked example: Charge 50, Hours 10 and Quoted 8 give variance -2 (shown red),
                ' total 50 x 10 = 500 and variance amount 50 x -2 = -100.
                dblVariance = dblQuoted - dblRate
                If dblVariance < 0 Then
                    e.Cell.Row.Cells(6).Appearance.ForeColor = Color.Red
                    e.Cell.Row.Cells(8).Appearance.ForeColor = Color.Red
                Else
                    e.Cell.Row.Cells(6).Appearance.ForeColor = Color.Black
                    e.Cell.Row.Cells(8).Appearance.ForeColor = Color.Black
                End If
                dblVariance2 = dblQty * dblVariance
                dblTotal = dblQty * dblRate
                ' Each Double is implicitly converted to its string form and parsed back, so the
                ' value round-trips through the current culture's number format.
                e.Cell.Row.Cells(6).Value = Decimal.Parse(dblQuoted - dblRate)
                e.Cell.Row.Cells(7).Value = Decimal.Parse(dblTotal)
                e.Cell.Row.Cells(8).Value = Decimal.Parse(dblVariance2)
                ' Every qualifying edit saves the recomputed row at once, using the hidden ID in
                ' cell 0. There is no separate save step for this grid.
                clsDatabaseFunctions.WorkSummaryUpdate(e.Cell.Row.Cells(0).Value, dblQty, dblRate, dblQuoted, dblVariance, dblTotal, dblVariance2, True)
                'Get the job allocation value (cost allocated to job from employees)
                lblTotalWork.Text = "Total (ex gst) = " & String.Format("{0:C}", clsDatabaseFunctions.WorkSummaryGetRunningTotal(gJobID))

            End If
        Catch ex As StackOverflowException
            MessageBox.Show(ex.Message)
        Catch ex As Exception
            'Changes to formatting throw exceptions
        End Try

    End Sub

    ''' <summary>
    ''' Hours and all computed columns are disabled, which leaves Charge and Quoted Hrs, both shown
    ''' in blue, as the only editable cells. AfterCellUpdate's active-cell check depends on that.
    ''' </summary>
    Private Sub dgWorkHoursSummary_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgWorkHoursSummary.InitializeLayout

        '---------------------------------------------------------------------------
        ' Purpose: Initialize layout of Hours Grid
        '---------------------------------------------------------------------------

        With dgWorkHoursSummary
            .DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched

            '---ID'---
            .DisplayLayout.Bands(0).Columns(0).Hidden = True

            '---Type---
            .DisplayLayout.Bands(0).Columns(1).Header.Caption = "Type"
            .DisplayLayout.Bands(0).Columns(1).Width = 300
            .DisplayLayout.Bands(0).Columns(1).CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled

            '---ChargeTypeID'---
            .DisplayLayout.Bands(0).Columns(2).Hidden = True


            '---Charge---
            .DisplayLayout.Bands(0).Columns(3).Header.Caption = "Charge"
            ' Format "c" shows Charge, Total and Variance ($) as currency in the current culture.
            ' Variance in column 6 is a difference of hours and is left unformatted.
            .DisplayLayout.Bands(0).Columns(3).Format = "c"
            .DisplayLayout.Bands(0).Columns(3).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .DisplayLayout.Bands(0).Columns(3).CellAppearance.ForeColor = Color.Blue

            '---Hours---
            .DisplayLayout.Bands(0).Columns(4).Header.Caption = "Hours"
            .DisplayLayout.Bands(0).Columns(4).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            .DisplayLayout.Bands(0).Columns(4).CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled

            '---Quoted Hours---
            .DisplayLayout.Bands(0).Columns(5).Header.Caption = "Quoted Hrs"
            .DisplayLayout.Bands(0).Columns(5).CellAppearance.ForeColor = Color.Blue
            .DisplayLayout.Bands(0).Columns(5).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            '---Variance---
            .DisplayLayout.Bands(0).Columns(6).Header.Caption = "Variance"
            .DisplayLayout.Bands(0).Columns(6).CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            .DisplayLayout.Bands(0).Columns(6).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            '---Total---
            .DisplayLayout.Bands(0).Columns(7).Header.Caption = "Total"
            .DisplayLayout.Bands(0).Columns(7).Format = "c"
            .DisplayLayout.Bands(0).Columns(7).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .DisplayLayout.Bands(0).Columns(7).CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled

            '---Variance($)---
            .DisplayLayout.Bands(0).Columns(8).Header.Caption = "Variance ($)"
            .DisplayLayout.Bands(0).Columns(8).Format = "c"
            .DisplayLayout.Bands(0).Columns(8).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .DisplayLayout.Bands(0).Columns(8).CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled

        End With

    End Sub


    ''' <summary>
    ''' Event called when a row is initialised
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgWorkHoursSummary_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles dgWorkHoursSummary.InitializeRow


        Dim dblQty As Double
        Dim dblRate As Double
        Dim dblQuoted As Double
        Dim dblVariance As Double
        Dim dblTotal As Double
        Dim dblVariance2 As Double

        'put the data in !
        Try
            ' Repeats the AfterCellUpdate calculation for each row as it is bound, so columns 6 to
            ' 8 are recomputed from columns 3 to 5 rather than taken from the stored values.
            dblQty = e.Row.Cells(3).Value
            dblRate = e.Row.Cells(4).Value
            dblQuoted = e.Row.Cells(5).Value
            dblVariance = dblQuoted - dblRate
            If dblVariance < 0 Then
                e.Row.Cells(6).Appearance.ForeColor = Color.Red
                e.Row.Cells(8).Appearance.ForeColor = Color.Red
            Else
                e.Row.Cells(6).Appearance.ForeColor = Color.Black
                e.Row.Cells(8).Appearance.ForeColor = Color.Black
            End If
            dblVariance2 = dblQty * dblVariance
            dblTotal = dblQty * dblRate
            ' Unlike the edit handler, this writes Variance as a plain Double rather than through
            ' Decimal.Parse.
            e.Row.Cells(6).Value = (dblQuoted - dblRate)
            ' Writing cells 6 to 8 raises AfterCellUpdate, whose active-cell check passes over
            ' them because these columns are disabled.
            e.Row.Cells(7).Value = Decimal.Parse(dblTotal)
            e.Row.Cells(8).Value = Decimal.Parse(dblVariance2)
            ' Each bound row is written back to the database during initialisation, so rebinding
            ' the summary issues one update per row.
            clsDatabaseFunctions.WorkSummaryUpdate(e.Row.Cells(0).Value, dblQty, dblRate, dblQuoted, dblVariance, dblTotal, dblVariance2, True)

            'Formatting
            If e.Row.Cells(6).Value < 0 Then
                e.Row.Cells(6).Appearance.ForeColor = Color.Red
            End If
            If e.Row.Cells(8).Value < 0 Then
                e.Row.Cells(8).Appearance.ForeColor = Color.Red
            End If

        Catch ex As Exception
            'Changes to formatting throw exceptions
        End Try

    End Sub

#End Region

#Region " Variations "

    ''' <summary>
    ''' Rebinds the variations grid for one job. If the query fails, the previous source stays bound
    ''' and no message is shown.
    ''' </summary>
    Private Sub PopulateVariation(ByVal lngJobID As Long)

        '--------------------------------------------------------------------------------
        ' Purpose: Populate Allocation Hours Grid
        '--------------------------------------------------------------------------------

        Try
            'Populate DS
            Dim ds As DataSet
            ds = clsDatabaseFunctions.VariationGetDataset(lngJobID)

            'Populate grid
            With dgVariations
                .DataSource = ds
                .DataBind()
            End With

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Each entry is an array holding the VariationID and the ChargeTypeCheck result for that row.
    ''' BeforeRowsDeleted fills the list, and AfterRowsDeleted consumes it and then clears it.
    ''' </summary>
    Private mlstVariationDeletes As New System.Collections.Generic.List(Of Object())

    Private Sub dgVariations_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles dgVariations.BeforeRowsDeleted

        Try
            ' AfterRowsDeleted receives no row, so the ID and charge type of each stored row in
            ' e.Rows are kept for it.
            mlstVariationDeletes.Clear()
            ' Rows whose ID cell is DBNull were never saved, so they are skipped and leave only
            ' the grid. Clearing the list first also drops entries left by a deletion that was
            ' cancelled before AfterRowsDeleted ran.
            For Each objRow As Infragistics.Win.UltraWinGrid.UltraGridRow In e.Rows
                ' Need to retroactively determine which charge type is being deleted (temporary solution).
                If Not objRow.Cells(0).Value Is DBNull.Value Then mlstVariationDeletes.Add(New Object() {objRow.Cells(0).Value, clsDatabaseFunctions.ChargeTypeCheck(CStr(objRow.Cells("ChargeTypeDescription").Value), "")})
            Next
        Catch ex As Exception

        End Try

    End Sub


    Private Sub dgVariations_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgVariations.AfterRowsDeleted

        Try
            ' Need to pass the ChargeTypeID as well for deletion.
            For Each arrDelete As Object() In mlstVariationDeletes
                ' llngID and llngTypeID are form-level fields, so after this loop they hold the
                ' values of the last entry.
                llngID = arrDelete(0)
                llngTypeID = arrDelete(1)
                ' Only positive IDs reach VariationDelete. Each delete also passes the current
                ' gJobID and the charge type captured before deletion.
                If llngID > 0 Then
                    clsDatabaseFunctions.VariationDelete(llngID, gJobID, llngTypeID)
                End If
            Next
            ' Because the list is cleared here, a second AfterRowsDeleted without a new
            ' BeforeRowsDeleted deletes nothing.
            mlstVariationDeletes.Clear()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Cells are read by position, so the bound columns must stay in the order VariationID,
    ''' VariationNumber, VariationDate, VariationDescription, VariationQuantity, VariationName,
    ''' which dgVariations_InitializeLayout refers to by name.
    ''' </summary>
    Private Sub dgVariations_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles dgVariations.AfterRowUpdate

        Dim intVariationNumber As Integer
        Dim dtmDate As Date
        Dim strDescription As String
        Dim dblQuantity As Double
        Dim dblVariation As Double
        Dim lngChargeType As Long
        Dim lngJobID As Long
        Dim strEmployeeID As String

        Try

            'Get row values
            intVariationNumber = CInt(e.Row.Cells(1).Value)
            ' CInt, CDate and CDbl throw on an empty cell. The catch turns that into a message
            ' box, and nothing is saved.
            dtmDate = CDate(e.Row.Cells(2).Value)
            strDescription = CStr(e.Row.Cells(3).Value)
            dblQuantity = CDbl(e.Row.Cells(4).Value)
            If (e.Row.Cells(5).Value) IsNot DBNull.Value Then
                strEmployeeID = CStr(e.Row.Cells(5).Value)
            Else
                ' An employee left unset is passed as the string "0".
                strEmployeeID = CStr(0)
            End If


            'Defaults
            lngChargeType = clsDatabaseFunctions.ChargeTypeCheck(CStr(e.Row.Cells("ChargeTypeDescription").Value), "")
            lngJobID = gJobID
            dblVariation = dblQuantity * lngChargeType

            'Update or insert
            If e.Row.Cells(0).Value Is DBNull.Value Then
                'This will always be an insert. Updates come from the detail grid.
                If Not clsDatabaseFunctions.VariationInsert(intVariationNumber, dtmDate, strDescription, dblQuantity, lngChargeType, lngJobID, strEmployeeID) Then Throw New Exception("The database did not save the change.")
            Else
                'This will never be called, see above.
                If Not clsDatabaseFunctions.VariationUpdate(e.Row.Cells(0).Value, strDescription, dblQuantity, lngChargeType, strEmployeeID) Then Throw New Exception("The database did not save the change.")
            End If

        Catch ex As Exception
            ' A False return from insert or update is turned into an exception, so it reaches this
            ' message box in the same way as any conversion error.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' VariationGetNextVariation is called once per layout. Every new row added before the next
    ''' layout therefore defaults to the same variation number and the same Date.Now timestamp.
    ''' </summary>
    Private Sub dgVariations_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgVariations.InitializeLayout

        'Get Next Variation
        Dim intVariationNumber As Integer
        intVariationNumber = clsDatabaseFunctions.VariationGetNextVariation(gJobID)

        'Initialise Layout
        With dgVariations
            .DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched

            'Hide ID
            .DisplayLayout.Bands(0).Columns("VariationID").Hidden = True


            'Variation Number
            .DisplayLayout.Bands(0).Columns("VariationNumber").Header.Caption = "Variation No."
            .DisplayLayout.Bands(0).Columns("VariationNumber").DefaultCellValue() = intVariationNumber
            .DisplayLayout.Bands(0).Columns("VariationNumber").Width = 80

            'Date
            .DisplayLayout.Bands(0).Columns("VariationDate").Header.Caption = "Date"
            .DisplayLayout.Bands(0).Columns("VariationDate").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownCalendar
            .DisplayLayout.Bands(0).Columns("VariationDate").DefaultCellValue() = Date.Now
            .DisplayLayout.Bands(0).Columns("VariationDate").Width = 100

            'Description
            .DisplayLayout.Bands(0).Columns("VariationDescription").Header.Caption = "Task"

            'Quantity
            .DisplayLayout.Bands(0).Columns("VariationQuantity").Header.Caption = "Quantity"
            .DisplayLayout.Bands(0).Columns("VariationQuantity").Width = 100

            'Employee
            .DisplayLayout.Bands(0).Columns("VariationName").Header.Caption = "Name"
            ' Name and Type use the form's combo boxes as value lists, so cell values are matched
            ' against entries in cmbEmployees and cmbChargeType. AfterRowUpdate and
            ' BeforeRowsDeleted pass the Type cell's value to ChargeTypeCheck by column name.
            .DisplayLayout.Bands(0).Columns("VariationName").ValueList = cmbEmployees
            .DisplayLayout.Bands(0).Columns("VariationName").Width = 150

            'Charge Type
            .DisplayLayout.Bands(0).Columns("ChargeTypeDescription").Header.Caption = "Type"
            .DisplayLayout.Bands(0).Columns("ChargeTypeDescription").ValueList = cmbChargeType
            .DisplayLayout.Bands(0).Columns("ChargeTypeDescription").Width = 100
        End With


    End Sub

    ''' <summary>
    ''' Builds a Details table for the variations in dt from one detail dataset for the job. The
    ''' detail rows are sliced into equal blocks, and each dt row receives the next block of
    ''' consecutive detail rows.
    ''' </summary>
    Private Function MakeOrdersDataTable(ByVal dt As DataTable, ByVal lngJobID As Long) As DataTable
        Dim drow1, drow2 As DataRow
        Dim dctrDetails As Integer
        ' This dataset has data only for a single variation.  It is multiplied by the number of variations to get all the data in the dataset.
        Dim dsVariationDetails As DataSet = clsDatabaseFunctions.VariationSummaryDGGetDataset(lngJobID, 0)
        ' VarCount comes from VariationGetNextVariation and is used as the number of equal blocks
        ' in the detail rows.
        Dim VarCount As Integer = clsDatabaseFunctions.VariationGetNextVariation(lngJobID)
        Dim i As Double

        Dim dtDetails As New DataTable("Details")
        ' Dim pk(1) declares two elements, which VariationID and DetailID fill to form a composite
        ' key. Adding two rows with the same pair throws a ConstraintException.
        Dim pk(1) As DataColumn

        'First we just add all our variations and put an index in
        Dim dc As DataColumn = New DataColumn("VariationID", GetType(Integer))
        dtDetails.Columns.Add(dc)
        pk(0) = dc
        dc = New DataColumn("DetailID", GetType(Integer))
        dtDetails.Columns.Add(dc)
        pk(1) = dc

        dtDetails.PrimaryKey = pk
        dc = New DataColumn("Type", GetType(String))
        dtDetails.Columns.Add(dc)
        dc = New DataColumn("Rate", GetType(Double))
        dtDetails.Columns.Add(dc)
        dc = New DataColumn("Quantity", GetType(Double))
        dtDetails.Columns.Add(dc)
        dc = New DataColumn("Quoted", GetType(Double))
        dtDetails.Columns.Add(dc)
        dc = New DataColumn("Variance", GetType(Double))
        dtDetails.Columns.Add(dc)
        dc = New DataColumn("Total", GetType(Decimal))
        dtDetails.Columns.Add(dc)
        dc = New DataColumn("Variance($)", GetType(Decimal))
        dtDetails.Columns.Add(dc)


        ' dctrDetails is not reset per variation. It walks through the detail rows across all of
        ' dt, so dt's row order must match the order of the blocks in the detail dataset.
        dctrDetails = 0

        For Each drow1 In dt.Rows
            'drow1 gives me the rows in dtFinal which is returned by the sp.
            For i = 0 To dsVariationDetails.Tables(0).Rows.Count / VarCount - 1
                drow2 = dtDetails.NewRow
                ' DetailID comes from the VariationSummaryID column, while the other values are
                ' read by position 2 to 8 of the detail row.
                drow2("DetailID") = dsVariationDetails.Tables(0).Rows(dctrDetails).Item("VariationSummaryID")
                drow2("VariationID") = drow1.Item("VariationID")
                drow2("Type") = dsVariationDetails.Tables(0).Rows(dctrDetails).Item(2)    'Type
                drow2("Rate") = dsVariationDetails.Tables(0).Rows(dctrDetails).Item(3)    'Rate
                drow2("Quantity") = dsVariationDetails.Tables(0).Rows(dctrDetails).Item(4) 'Quantity
                drow2("Quoted") = dsVariationDetails.Tables(0).Rows(dctrDetails).Item(5) 'Quoted
                drow2("Variance") = dsVariationDetails.Tables(0).Rows(dctrDetails).Item(6) 'Variance
                drow2("Total") = dsVariationDetails.Tables(0).Rows(dctrDetails).Item(7) 'Total
                drow2("Variance($)") = dsVariationDetails.Tables(0).Rows(dctrDetails).Item(8) 'Variance($)
                dtDetails.Rows.Add(drow2)
                dctrDetails += 1
            Next
        Next

        Return dtDetails

    End Function

#End Region

End Class
