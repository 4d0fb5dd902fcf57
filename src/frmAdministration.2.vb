' Builds the lookup combos (employees, suppliers, charge types, parts) and two editable grids,
' client supply and hydro hours, on the administration form from datasets returned by
' clsDatabaseFunctions. Each grid's InitializeLayout hides and labels columns by position, so it
' depends on the column order of the dataset bound to it. A committed row edit is written back as
' an insert when the row's ID cell is null and as an update otherwise. Hydro hour deletions run in
' two steps: BeforeRowsDeleted stores each row's key in mlstHydroHourDeletes, and AfterRowsDeleted
' reads that list. The employee combo is also the value list for the hydro hours Name column.
Imports Infragistics.Win.UltraWinGrid
Imports DeKlarit.Win.Controls
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win

Partial Public Class frmAdministration
    Inherits System.Windows.Forms.Form


#Region " Admin Parts "


#Region " Combo Values "

    ''' <summary>
    ''' Fills cmbEmployees with the contacts of the first company whose type is "Employee". The
    ''' combo is also the value list of the hydro hours Name column.
    ''' </summary>
    Private Sub PopulateEmployees()
        Try
            'get employees from contact list
            Dim mdsCon As DataSet
            ' The Employee type filter is passed in the same argument position that
            ' PopulatecmbCompany uses for "Supplier".
            mdsCon = clsDatabaseFunctions.CompanyGetDataset("", "", "Employee", True, True)
            ' When no employee company is found, the company dataset itself stays bound to the
            ' combo. Its member names then refer to contact columns.
            If mdsCon.Tables.Item(0).Rows.Count > 0 Then
                'if Employees are in the cntacts table they are linked to the company as a supplier
                Dim intCompanyID As Integer = mdsCon.Tables.Item(0).Rows.Item(0).Item(0)
                ' The company rows are emptied before the variable is pointed at the contact
                ' dataset.
                mdsCon.Clear()
                'get the empolyees
                mdsCon = clsDatabaseFunctions.ContactForCompanyGetDataset(intCompanyID)
            End If
            ' The combo shows ContactFirstName and stores ContactID. A cell that uses it as a
            ' value list therefore holds the contact ID.
            With cmbEmployees
                .DataSource = mdsCon
                .DisplayMember = "ContactFirstName"
                .ValueMember = "ContactID"
                .DataBind()
            End With
        Catch ex As Exception
            LogError("PopulateEmployees - " & ex.Message)
        End Try
    End Sub

    Private Sub cmbEmployees_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbEmployees.InitializeLayout
        cmbEmployees.DisplayLayout.BorderStyle = UIElementBorderStyle.Solid
    End Sub

#Region " Combo Supplier "

    ''' <summary>
    ''' Binds every supplier company to cmbCompany. The combo shows CompanyName and stores
    ''' CompanyID.
    ''' </summary>
    Private Sub PopulatecmbCompany()
        Try
            Dim mds As DataSet
            mds = clsDatabaseFunctions.CompanyGetDataset("", "", "Supplier", True, True)
            ' Any failure here is logged, leaving the supplier list unbound.
            With cmbCompany
                .DataSource = mds
                .DisplayMember = "CompanyName"
                .ValueMember = "CompanyID"
                .DataBind()
            End With
        Catch ex As Exception
            LogError("PopulatecmbCompany - " & ex.Message)
        End Try
    End Sub

    Private Sub cmbCompany_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbCompany.InitializeLayout
        With cmbCompany
            .DisplayLayout.BorderStyle = UIElementBorderStyle.Solid
            ' Columns are addressed by index, so the supplier dataset must keep at least nine
            ' columns in this order: ID first, then code and name. Any further columns stay
            ' hidden.
            .DisplayLayout.Bands(0).Columns(0).Hidden = True
            .DisplayLayout.Bands(0).Columns(1).Header.Caption = "Code"
            .DisplayLayout.Bands(0).Columns(1).Width = 100
            .DisplayLayout.Bands(0).Columns(2).Header.Caption = "Name"
            .DisplayLayout.Bands(0).Columns(2).Width = 250
            .DisplayLayout.Bands(0).Columns(3).Hidden = True
            .DisplayLayout.Bands(0).Columns(4).Hidden = True
            .DisplayLayout.Bands(0).Columns(5).Hidden = True
            .DisplayLayout.Bands(0).Columns(6).Hidden = True
            .DisplayLayout.Bands(0).Columns(7).Hidden = True
            .DisplayLayout.Bands(0).Columns(8).Hidden = True
        End With
    End Sub

#End Region

#Region " Combo Charge Type "

    ''' <summary>
    ''' Loads every charge type with both filters empty. The combo shows the description and stores
    ''' ChargeTypeID.
    ''' </summary>
    Private Sub PopulatecmbChargeType()
        Try
            Dim mds As DataSet
            mds = clsDatabaseFunctions.ChargeTypeGetDataset("", "")
            With cmbChargeType
                .DataSource = mds
                .DisplayMember = "ChargeTypeDescription"
                .ValueMember = "ChargeTypeID"
                .DataBind()
            End With
        Catch ex As Exception
            LogError("PopulatecmbChargeType - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Only column 1 stays visible. The layout expects at least five columns, with the ID at index
    ''' 0.
    ''' </summary>
    Private Sub cmbChargeType_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbChargeType.InitializeLayout
        With cmbChargeType
            .DisplayLayout.BorderStyle = UIElementBorderStyle.Solid
            .DisplayLayout.Bands(0).Columns(0).Hidden = True
            .DisplayLayout.Bands(0).Columns(1).Header.Caption = "Type"
            .DisplayLayout.Bands(0).Columns(2).Hidden = True
            .DisplayLayout.Bands(0).Columns(3).Hidden = True
            .DisplayLayout.Bands(0).Columns(4).Hidden = True
        End With
    End Sub

#End Region

#Region "  Combo Parts "

    ''' <summary>
    ''' Loads all parts with empty text filters and 0 as the third argument. The combo shows
    ''' PartNumber and stores PartID.
    ''' </summary>
    Private Sub PopulateParts()
        Try
            Dim mds As DataSet
            mds = clsDatabaseFunctions.PartsGetDataset("", "", 0)
            With cmbParts
                .DataSource = mds
                .DisplayMember = "PartNumber"
                .ValueMember = "PartID"
                .DataBind()
            End With
        Catch ex As Exception
            LogError("PopulateEmployees - " & ex.Message)
        End Try
    End Sub

    Private Sub cmbParts_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbParts.InitializeLayout
        With cmbParts
            .DisplayLayout.BorderStyle = UIElementBorderStyle.Solid
            .DisplayLayout.Bands(0).Columns.Item(0).Hidden = True
            ' Column 1 is captioned Description and column 2 Number, so the part dataset must list
            ' the description before the number.
            .DisplayLayout.Bands(0).Columns.Item(1).Header.Caption = "Description"
            .DisplayLayout.Bands(0).Columns.Item(1).Width = 250
            .DisplayLayout.Bands(0).Columns.Item(2).Header.Caption = "Number"
            .DisplayLayout.Bands(0).Columns.Item(2).Width = 250
            .DisplayLayout.Bands(0).Columns.Item(3).Hidden = True
            .DisplayLayout.Bands(0).Columns.Item(4).Hidden = True
            .DisplayLayout.Bands(0).Columns.Item(5).Hidden = True
        End With
    End Sub

#End Region

#End Region

#Region " Grid Values "

#Region " Grid Client Supply "

    ''' <summary>
    ''' Rebinds the client supply grid for a job, filtered by part number and description. When the
    ''' call fails, the grid keeps its earlier data and nothing is logged.
    ''' </summary>
    Private Sub PopulatedgClientSupply(ByVal intJobID As Integer, ByVal strPartNumber As String, ByVal strPartDescription As String)
        Try
            Dim mdsClient As DataSet
            mdsClient = clsDatabaseFunctions.ClientSupplyGetDataset(intJobID, strPartNumber, strPartDescription)
            With dgClientSupply
                .DataSource = mdsClient
                .DataBind()
            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This runs when an edited row is committed. Cells are read by position, so a DBNull in any of
    ''' them except the ID and Return cells raises a cast error that the Catch logs and reports, and
    ''' the row is then not saved.
    ''' </summary>
    Private Sub dgClientSupply_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles dgClientSupply.AfterRowUpdate
        ' Values come from cell positions 1 to 10, in the argument order ClientSupplyInsert and
        ' ClientSupplyUpdate expect. Reordering the grid's dataset columns would shift every
        ' argument.
        Try
            Dim datDelivery As Date
            Dim sngQuantity As Double
            Dim sngSum As Double
            Dim datUpdated As DateTime
            Dim intUserID As Integer
            Dim strPartNumber As String
            Dim strSupplier As String
            Dim strDeliveryDoc As String
            Dim strReceiveDoc As String
            Dim strHeatNbr As String
            Dim strUsed As String
            Dim ysnReturn As Boolean
            With e
                datDelivery = .Row.Cells(1).Value
                strPartNumber = .Row.Cells(2).Value
                strSupplier = .Row.Cells(3).Value
                strDeliveryDoc = .Row.Cells(4).Value
                sngQuantity = .Row.Cells(5).Value
                ' Column 6 (part number) is hidden in the layout; its text is "" on a new row.
                strReceiveDoc = .Row.Cells(6).Text
                strHeatNbr = .Row.Cells(7).Value
                strUsed = .Row.Cells(8).Value
                sngSum = .Row.Cells(9).Value
                ' An empty Return cell counts as not returned. Any other value goes through CBool.
                If .Row.Cells(10).Value Is DBNull.Value Then
                    ysnReturn = False
                Else
                    ysnReturn = CBool(.Row.Cells(10).Value)
                End If
                ' The row is stamped with the time of the save, not the time of the edit.
                datUpdated = Now
                intUserID = gJobID
                ' A null ID in cell 0 marks a row that was never stored.
                If .Row.Cells(0).Value Is DBNull.Value Then
                    If Not clsDatabaseFunctions.ClientSupplyInsert(strPartNumber, datDelivery, strSupplier, strDeliveryDoc, strReceiveDoc, strHeatNbr, strUsed, sngQuantity, sngSum, ysnReturn, datUpdated, intUserID) Then Throw New Exception("The database did not save the change.")
                    ' The grid is reloaded after an insert so that the row picks up the ID the
                    ' database assigned. Without the reload, a second edit of the same row would
                    ' still find a null ID and insert it again.
                    PopulatedgClientSupply(gJobID, "", "")
                Else
                    ' A stored row is updated in place, with its ID from cell 0, and the grid is
                    ' not reloaded.
                    If Not clsDatabaseFunctions.ClientSupplyUpdate(.Row.Cells(0).Value, strPartNumber, datDelivery, strSupplier, strDeliveryDoc, strReceiveDoc, strHeatNbr, strUsed, sngQuantity, sngSum, ysnReturn, datUpdated, intUserID) Then Throw New Exception("The database did not save the change.")
                End If
            End With
        Catch ex As Exception
            LogError("dgClientSupply_AfterRowUpdate - " & ex.Message)
            System.Windows.Forms.MessageBox.Show("The client supply row could not be saved - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Columns are set by position to match the cell indexes that dgClientSupply_AfterRowUpdate
    ''' reads.
    ''' </summary>
    Private Sub dgClientSupply_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgClientSupply.InitializeLayout
        With dgClientSupply
            .DisplayLayout.BorderStyle = UIElementBorderStyle.Solid
            .DisplayLayout.Bands(0).Columns(0).Hidden = True
            .DisplayLayout.Bands(0).Columns(1).Header.Caption = "Date"
            .DisplayLayout.Bands(0).Columns(1).Style = ColumnStyle.DropDownCalendar
            ' Now is evaluated when the layout is initialised. New rows therefore default to that
            ' moment, not to the time each row is added.
            .DisplayLayout.Bands(0).Columns(1).DefaultCellValue = Now
            .DisplayLayout.Bands(0).Columns(1).Width = 70
            .DisplayLayout.Bands(0).Columns(2).Header.Caption = "Supplier"
            .DisplayLayout.Bands(0).Columns(3).Header.Caption = "DD"
            .DisplayLayout.Bands(0).Columns(3).Width = 70
            .DisplayLayout.Bands(0).Columns(4).Header.Caption = "Invoice"
            .DisplayLayout.Bands(0).Columns(4).Width = 70
            .DisplayLayout.Bands(0).Columns(5).Header.Caption = "Qty"
            .DisplayLayout.Bands(0).Columns(5).Width = 40
            .DisplayLayout.Bands(0).Columns(6).Hidden = True
            .DisplayLayout.Bands(0).Columns(7).Header.Caption = "Part Description"
            .DisplayLayout.Bands(0).Columns(8).Header.Caption = "Heat No."
            .DisplayLayout.Bands(0).Columns(8).Width = 70
            .DisplayLayout.Bands(0).Columns(9).Header.Caption = "Used"
            .DisplayLayout.Bands(0).Columns(9).Width = 40
            .DisplayLayout.Bands(0).Columns(10).Header.Caption = "Return"
            .DisplayLayout.Bands(0).Columns(10).Width = 50
            ' New rows start with Return set to False, so the null check in AfterRowUpdate mainly
            ' applies to rows loaded with an empty value.
            .DisplayLayout.Bands(0).Columns(10).DefaultCellValue = False
        End With
    End Sub

#End Region

#Region " Hydro Hours Grid "

    ''' <summary>
    ''' Holds one pair per stored hydro hour row waiting to be deleted: the row ID, then its charge
    ''' type ID. BeforeRowsDeleted fills it and AfterRowsDeleted reads it.
    ''' </summary>
    Private mlstHydroHourDeletes As New System.Collections.Generic.List(Of Object())

    ''' <summary>
    ''' Rebinds the hydro hours grid to one job. When the call fails, the grid keeps its earlier
    ''' data and nothing is logged.
    ''' </summary>
    Private Sub PopulatedgHydroHours(ByVal intJobID As Integer)
        Try
            Dim mdsHydroHours As DataSet
            mdsHydroHours = clsDatabaseFunctions.HydroHourGetDataset(intJobID)
            With dgHydroHours
                .DataSource = mdsHydroHours
                .DataBind()
            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The cells must be read here because the rows are gone by the time AfterRowsDeleted runs.
    ''' </summary>
    Private Sub dgHydroHours_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles dgHydroHours.BeforeRowsDeleted
        Try
            ' Each stored row being deleted is read, and its ID and charge type kept.
            mlstHydroHourDeletes.Clear()
            ' If the deletion is cancelled, AfterRowsDeleted does not run and these pairs remain.
            ' The Clear at the start of the next deletion drops them.
            For Each objRow As UltraGridRow In e.Rows
                ' Rows never saved have a null ID, so they are skipped and nothing is sent to the
                ' database for them.
                If Not objRow.Cells(0).Value Is DBNull.Value Then
                    ' The hidden column 3 value is turned into a charge type ID by
                    ' ChargeTypeCheck. HydroHourDelete needs that ID along with the row ID.
                    mlstHydroHourDeletes.Add(New Object() {objRow.Cells(0).Value, clsDatabaseFunctions.ChargeTypeCheck(objRow.Cells(3).Value, "")})
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Deletes each pair collected by BeforeRowsDeleted.
    ''' </summary>
    Private Sub dgHydroHours_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgHydroHours.AfterRowsDeleted
        Try
            For Each arrDelete As Object() In mlstHydroHourDeletes
                llngID = arrDelete(0)
                llngTypeID = arrDelete(1)
                ' Pairs with an ID of zero or less are passed over.
                If llngID > 0 Then
                    ' A failed delete shows a message but does not stop the loop. Later rows are
                    ' still deleted.
                    If Not clsDatabaseFunctions.HydroHourDelete(llngID, gJobID, llngTypeID) Then MessageBox.Show("The hydro hour row could not be deleted.")
                End If
            Next
            ' The list is emptied only after a loop that ends without an exception. Otherwise the
            ' next BeforeRowsDeleted clears it.
            mlstHydroHourDeletes.Clear()
        Catch ex As Exception
            LogError("dgHydroHours_AfterRowsDeleted - " & ex.Message)
            System.Windows.Forms.MessageBox.Show("The hydro hour row could not be deleted - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the edited hydro hour row. It reads the date, task and quantity from cells 1, 2 and 4,
    ''' and the employee from cell 5.
    ''' </summary>
    Private Sub dgHydroHours_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles dgHydroHours.AfterRowUpdate
        Try
            Dim datHour As Date
            Dim strTask As String
            Dim sngQuantity As Double
            Dim intChargeTypeID As Double
            Dim intJobID As Integer
            Dim strRENSAVIAEmployee As String
            Dim sngSum As Double
            With e
                datHour = .Row.Cells(1).Value
                strTask = .Row.Cells(2).Value
                sngQuantity = .Row.Cells(4).Value
                ' The Type cell's value is only the index of its list entry, so its displayed
                ' description is passed to ChargeTypeCheck to get the real charge type ID.
                intChargeTypeID = clsDatabaseFunctions.ChargeTypeCheck(.Row.Cells("Type").Text, "")
                intJobID = gJobID
                sngSum = sngQuantity * intChargeTypeID
                ' Cell 5 holds the ContactID taken from cmbEmployees.
                If Not .Row.Cells(5).Value Is DBNull.Value Then
                    strRENSAVIAEmployee = .Row.Cells(5).Value
                Else
                    ' With no employee chosen, the numeric 0 is converted to the string "0" and
                    ' stored.
                    strRENSAVIAEmployee = 0
                End If
                ' The grid is not reloaded after an insert, so this row's ID cell stays null until
                ' PopulatedgHydroHours runs again.
                If .Row.Cells(0).Value Is DBNull.Value Then
                    If Not clsDatabaseFunctions.HydroHourInsert(datHour, strTask, sngQuantity, intChargeTypeID, intJobID, strRENSAVIAEmployee) Then Throw New Exception("The database did not save the change.")
                Else
                    If Not clsDatabaseFunctions.HydroHourUpdate(.Row.Cells(0).Value, datHour, strTask, sngQuantity, intChargeTypeID, strRENSAVIAEmployee) Then Throw New Exception("The database did not save the change.")
                End If
            End With
        Catch ex As Exception
            LogError("dgHydroHours_AfterRowUpdate - " & ex.Message)
            System.Windows.Forms.MessageBox.Show("The hydro hour row could not be saved - " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Positions must match the cell indexes that dgHydroHours_AfterRowUpdate and BeforeRowsDeleted
    ''' read. In particular, column 3 stays hidden and column 5 holds the employee.
    ''' </summary>
    Private Sub dgHydroHours_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgHydroHours.InitializeLayout
        With dgHydroHours
            .DisplayLayout.BorderStyle = UIElementBorderStyle.Solid
            .DisplayLayout.Bands(0).Columns(0).Hidden = True
            .DisplayLayout.Bands(0).Columns(1).Header.Caption = "Date"
            .DisplayLayout.Bands(0).Columns(1).Style = ColumnStyle.DropDownCalendar
            .DisplayLayout.Bands(0).Columns(1).DefaultCellValue = Now
            .DisplayLayout.Bands(0).Columns(1).Width = 70
            .DisplayLayout.Bands(0).Columns(2).Header.Caption = "Task"
            .DisplayLayout.Bands(0).Columns(2).Width = 400
            .DisplayLayout.Bands(0).Columns(3).Hidden = True
            .DisplayLayout.Bands(0).Columns(4).Header.Caption = "Quantity"
            .DisplayLayout.Bands(0).Columns(4).Width = 70
            .DisplayLayout.Bands(0).Columns(4).CellAppearance.TextHAlign = HAlign.Right
            .DisplayLayout.Bands(0).Columns(5).Header.Caption = "Name"
            ' The Name cell stores a ContactID and shows the matching first name, so cmbEmployees
            ' must be populated for names to appear.
            .DisplayLayout.Bands(0).Columns(5).ValueList = Me.cmbEmployees
            .DisplayLayout.Bands(0).Columns(5).Width = 150
            'Adding Charge Type ( Hydro Hours ) to the Value List 
            'Start
            Dim dstHours As DataSet
            Dim intCount As Integer
            ' Builds a list of the charge types whose description matches "hydro hours". It feeds
            ' an extra Type column that is not part of the dataset.
            .DisplayLayout.ValueLists.Add("ChargeType")
            dstHours = clsDatabaseFunctions.ChargeTypeGetDataset("", "hydro hours")
            For intCount = 0 To dstHours.Tables(0).Rows.Count - 1
                ' Each entry's value is its position and its text is column 1 of the row. For
                ' example, three matching types give the values 0, 1 and 2, each shown by its
                ' description.
                .DisplayLayout.ValueLists("ChargeType").ValueListItems.Add(intCount, dstHours.Tables(0).Rows(intCount).Item(1))
            Next
            .DisplayLayout.ValueLists("ChargeType").DisplayStyle = ValueListDisplayStyle.DisplayText
            ' The Type column is unbound, so its choice is read in AfterRowUpdate through
            ' Cells("Type").Text rather than through a dataset column.
            .DisplayLayout.Bands(0).Columns.Add("Type", "Type")
            .DisplayLayout.Bands(0).Columns("Type").Style = ColumnStyle.DropDownList
            .DisplayLayout.Bands(0).Columns("Type").ValueList = .DisplayLayout.ValueLists("ChargeType")
            .DisplayLayout.Bands(0).Columns("Type").Width = 100
            'End of Charge Type in The Value List
        End With
    End Sub

#End Region

#End Region

#End Region


End Class
