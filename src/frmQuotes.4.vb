' Code-behind for a quoting form, covering the Administration, Welder Qualification and Materials
' grids. When a cell is edited, the handler recalculates the row's derived money columns from its
' other cells. It then saves the row with an update if the row already has an ID, and otherwise
' with an insert. One shared handler removes the saved database records for rows deleted from any
' of seven quote grids, and the Materials grid has its own delete handler. The layout handlers
' hide the key columns, lock the computed columns and give the numeric columns a default of zero,
' which the cell-update handlers depend on when they convert those values.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Outlook
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule

Partial Public Class frmQuotes
    Inherits System.Windows.Forms.Form

#Region "Class Level Declarations"
#End Region

#Region "Administration Functions"
    ''' <summary>
    ''' Runs after any cell in the Administration grid changes. Every editable column is read back
    ''' from the whole row, not just the edited cell, so one save always sends the full line. The ID
    ''' in QuoteID decides whether the row is updated or inserted. Any failed conversion or database
    ''' error is caught and shown as a message, and the edit remains in the grid.
    ''' </summary>
    Private Sub dgAdministration_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgAdministration.AfterCellUpdate
        Dim dblRate As Double = 0
        Dim dblUnit As Double = 0
        Dim dblExt As Double = 0
        Dim dblExtValue As Double = 0
        Dim dblSubbie As Double = 0
        Dim dblERW As Double = 0
        Dim dblLabour As Double = 0
        Dim dblTotal As Double = 0
        Dim lngQuoteId As Long = 0
        Dim lngSectionId As Long
        Dim strDescription As String = ""
        Dim strSpecifications As String = ""

        Dim lngGroup As Double
        Dim lngOrder As Double
        Try
            'If we have a quoteid, then we have to update it with the current changes.  If not, then 
            'we need to insert whatever we have made.
            If Not e.Cell.Row.Cells("QuoteID").Value Is DBNull.Value Then
                'Id in the grid to get the pkid needed to update these values
                lngQuoteId = CType(e.Cell.Row.Cells("QuoteID").Value, Long)
                ' CType to Double throws on DBNull, so these reads depend on the zero defaults set
                ' in dgAdministration_InitializeLayout for new rows.
                strDescription = CType(e.Cell.Row.Cells("QuoteDescription").Value, String)
                dblRate = CType(e.Cell.Row.Cells("QuoteRate").Value, Double)
                dblUnit = CType(e.Cell.Row.Cells("QuoteUnit").Value, Double)
                dblExt = CType(e.Cell.Row.Cells("QuoteExt").Value, Double)
                dblSubbie = CType(e.Cell.Row.Cells("QuoteSubbie").Value, Double)
                dblERW = CType(e.Cell.Row.Cells("QuoteERW").Value, Double)
                dblLabour = CType(e.Cell.Row.Cells("QuoteLabour").Value, Double)
                'Calc the total value and set the grid
                dblTotal = dblRate * dblUnit
                ' The Double is turned into text and parsed back as a Decimal before it is put in
                ' the grid. For example, Rate 50 and Unit 4 give a Total of 200.
                e.Cell.Row.Cells("QuoteTotal").Value = Decimal.Parse(dblTotal)
                'Calc the ext.total value and set the grid
                dblExtValue = dblUnit * dblRate * (dblExt / 100)
                ' Ext is read as a percentage of Rate times Unit. With Rate 50, Unit 4 and Ext 10,
                ' the result is 50 * 4 * 0.10 = 20.
                e.Cell.Row.Cells("QuoteExtValue").Value = Decimal.Parse(dblExtValue)
                lngSectionId = CType(e.Cell.Row.Cells("QuoteSectionID").Value, Long)
                ' The update sends Nothing for specifications, and the section comes from the
                ' row's QuoteSectionID cell.
                clsDatabaseFunctions.QuotesUpdate(lngQuoteId, strDescription, Nothing, dblRate, dblUnit, dblExt, dblExtValue, dblSubbie, dblERW, dblLabour, dblTotal, lngSectionId)
            Else

                ' The group and order values for the new line come from the Administrator grid and
                ' are passed to the insert as its group and order arguments.
                GetGroupAndOrder(dg.Administrator, lngGroup, lngOrder)


                'Id in the grid to get the pkid needed to update these values
                strDescription = CType(e.Cell.Row.Cells("QuoteDescription").Value, String)
                dblRate = CType(e.Cell.Row.Cells("QuoteRate").Value, Double)
                dblUnit = CType(e.Cell.Row.Cells("QuoteUnit").Value, Double)
                dblExt = CType(e.Cell.Row.Cells("QuoteExt").Value, Double)
                dblSubbie = CType(e.Cell.Row.Cells("QuoteSubbie").Value, Double)
                dblERW = CType(e.Cell.Row.Cells("QuoteERW").Value, Double)
                dblLabour = CType(e.Cell.Row.Cells("QuoteLabour").Value, Double)
                ' Here the ext value and the total are recalculated from rate, unit and ext.
                dblExtValue = dblUnit * dblRate * (dblExt / 100)
                ' The insert branch computes ExtValue but does not write Total or ExtValue back
                ' into the row. The total is passed to the insert as Rate * Unit instead.
                lngSectionId = CType(e.Cell.Row.Cells("QuoteSectionID").Value, Long)
                ' The insert passes an empty specifications string and also ties the line to the
                ' current ApplicationVariables.gJobSectionID.
                clsDatabaseFunctions.QuotesInsert(strDescription, strSpecifications, dblRate, dblUnit, dblExt, dblExtValue, dblSubbie, dblERW, dblLabour, lngGroup, lngOrder, lngSectionId, ApplicationVariables.gJobSectionID, dblRate * dblUnit)
                ' Nothing in this handler puts the new ID into the row. Unless PopulateDG gives
                ' the row a QuoteID, each later edit of that row would take the insert branch
                ' again.
                PopulateDG(dg.Administrator)
            End If
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Deletes the quote lines of every grid whose rows are aQuotes rows. Each row being deleted is
    ''' read, and its ID comes from the first column, so QuoteID has to stay the first column of the
    ''' bound data.
    ''' </summary>
    Private Sub QuoteLines_BeforeRowsDeleted(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles dgAdministration.BeforeRowsDeleted, _
        dgWelderQualification.BeforeRowsDeleted, dgSupplySite.BeforeRowsDeleted, dgMobilisation.BeforeRowsDeleted, dgSiteFabrication.BeforeRowsDeleted, _
        dgShopFabrication.BeforeRowsDeleted, dgDeMobilsation.BeforeRowsDeleted
        Dim lngQuoteId As Long
        ' If the grid's own delete prompt is due, it is switched off and replaced with this Yes/No
        ' box, so the user sees only one prompt. If the prompt was already suppressed, the rows
        ' are deleted without asking.
        If e.DisplayPromptMsg Then
            e.DisplayPromptMsg = False
            ' Any answer except Yes cancels the whole delete, and no database rows are touched.
            If System.Windows.Forms.MessageBox.Show("Delete the selected rows?", "Delete", System.Windows.Forms.MessageBoxButtons.YesNo) <> System.Windows.Forms.DialogResult.Yes Then
                e.Cancel = True
                Exit Sub
            End If
        End If
        ' Each selected row is handled on its own, so one delete can remove several quote lines.
        For Each row As UltraGridRow In e.Rows
            lngQuoteId = 0
            'Get materials id from the first column of the grid
            If Not row.Cells(0).Value Is DBNull.Value Then
                ' A DBNull first cell leaves the ID at 0, and that row is then skipped.
                lngQuoteId = CType(row.Cells(0).Value, Long)
            End If
            'This is to prevent deleting rows that you have not inserted into the current table yet.
            If lngQuoteId > 0 Then
                ' Only rows with a positive ID reach the database. Unsaved rows leave the grid
                ' with no delete call.
                clsDatabaseFunctions.QuotesDelete(lngQuoteId)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sets up the Administration grid's columns. The column names used here must match those read
    ''' in dgAdministration_AfterCellUpdate.
    ''' </summary>
    Private Sub dgAdministration_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgAdministration.InitializeLayout
        With dgAdministration.DisplayLayout
            .BorderStyle = UIElementBorderStyle.Rounded1Etched
            ' QuoteID stays in the data even though it is hidden, because the update/insert choice
            ' and the delete handler both read it.
            .Bands(0).Columns("QuoteID").Hidden = True
            .Bands(0).Columns("QuoteOrder").Hidden = True
            .Bands(0).Columns("QuoteOperation").Hidden = True

            .Bands(0).Columns("QuoteDescription").Header.Caption = "Description"
            .Bands(0).Columns("QuoteDescription").Width = 250

            .Bands(0).Columns("QuoteRate").Header.Caption = "Rate"
            .Bands(0).Columns("QuoteRate").Format = "c"
            .Bands(0).Columns("QuoteRate").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            ' A default of 0 gives new rows a numeric value, so the Double conversions in
            ' AfterCellUpdate succeed before the user fills every column.
            .Bands(0).Columns("QuoteRate").DefaultCellValue = 0


            .Bands(0).Columns("QuoteUnit").Header.Caption = "Unit"
            .Bands(0).Columns("QuoteUnit").Format = "d"
            .Bands(0).Columns("QuoteUnit").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Bands(0).Columns("QuoteUnit").DefaultCellValue = 0


            .Bands(0).Columns("QuoteExt").Header.Caption = "Ext"
            .Bands(0).Columns("QuoteExt").Format = "d"
            .Bands(0).Columns("QuoteExt").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Bands(0).Columns("QuoteExt").DefaultCellValue = 0

            .Bands(0).Columns("QuoteExtValue").Header.Caption = "Ext Value"
            .Bands(0).Columns("QuoteExtValue").Format = "c"
            .Bands(0).Columns("QuoteExtValue").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Bands(0).Columns("QuoteExtValue").DefaultCellValue = 0
            ' ExtValue is always calculated in AfterCellUpdate, so it is disabled to stop it being
            ' typed over.
            .Bands(0).Columns("QuoteExtValue").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled

            .Bands(0).Columns("QuoteSubbie").Header.Caption = "Subbie"
            .Bands(0).Columns("QuoteSubbie").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Bands(0).Columns("QuoteSubbie").DefaultCellValue = 0

            .Bands(0).Columns("QuoteERW").Header.Caption = "ERW"
            .Bands(0).Columns("QuoteERW").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Bands(0).Columns("QuoteERW").DefaultCellValue = 0

            .Bands(0).Columns("QuoteLabour").Header.Caption = "Labour"
            .Bands(0).Columns("QuoteLabour").Format = "c"
            .Bands(0).Columns("QuoteLabour").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Bands(0).Columns("QuoteLabour").DefaultCellValue = 0

            .Bands(0).Columns("QuoteTotal").Header.Caption = "Total"
            .Bands(0).Columns("QuoteTotal").Format = "c"
            .Bands(0).Columns("QuoteTotal").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Bands(0).Columns("QuoteTotal").DefaultCellValue = 0
            ' Total is disabled for the same reason as ExtValue, because it is always recalculated
            ' from Rate and Unit.
            .Bands(0).Columns("QuoteTotal").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled

            .Bands(0).Columns("QuoteSectionID").Header.Caption = "Section"
            ' The section column shows its values through the cmbSections value list, and new rows
            ' default to lngSection, so QuoteSectionID converts to Long when a new row is saved.
            .Bands(0).Columns("QuoteSectionID").ValueList = cmbSections
            .Bands(0).Columns("QuoteSectionID").DefaultCellValue = lngSection

            .Bands(0).Columns("QuoteGroup").Hidden = True
        End With
    End Sub
#End Region

#Region "Welder Qualification Functions"
    ''' <summary>
    ''' Same recalculate-then-save flow as dgAdministration_AfterCellUpdate, applied to the Welder
    ''' Qualification grid.
    ''' </summary>
    Private Sub dgWelderQualification_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgWelderQualification.AfterCellUpdate
        Dim dblRate As Double = 0
        Dim dblUnit As Double = 0
        Dim dblExt As Double = 0
        Dim dblExtValue As Double = 0
        Dim dblSubbie As Double = 0
        Dim dblERW As Double = 0
        Dim dblLabour As Double = 0
        Dim dblTotal As Double = 0
        Dim lngQuoteId As Long = 0
        Dim lngSectionId As Long
        Dim strDescription As String = ""
        Dim strSpecifications As String = ""
        Dim lngGroup As Double
        Dim lngOrder As Double
        Try
            If Not e.Cell.Row.Cells("QuoteID").Value Is DBNull.Value Then
                'Id in the grid to get the pkid needed to update these values
                lngQuoteId = CType(e.Cell.Row.Cells("QuoteID").Value, Long)
                strDescription = CType(e.Cell.Row.Cells("QuoteDescription").Value, String)
                dblRate = CType(e.Cell.Row.Cells("QuoteRate").Value, Double)
                dblUnit = CType(e.Cell.Row.Cells("QuoteUnit").Value, Double)
                dblExt = CType(e.Cell.Row.Cells("QuoteExt").Value, Double)
                dblSubbie = CType(e.Cell.Row.Cells("QuoteSubbie").Value, Double)
                dblERW = CType(e.Cell.Row.Cells("QuoteERW").Value, Double)
                dblLabour = CType(e.Cell.Row.Cells("QuoteLabour").Value, Double)
                'Calc the total value and set the grid
                dblTotal = dblRate * dblUnit
                ' With Rate 120 and Unit 3, Total is 360.
                e.Cell.Row.Cells("QuoteTotal").Value = Decimal.Parse(dblTotal)
                'Calc the ext.total value and set the grid
                dblExtValue = dblUnit * dblRate * (dblExt / 100)
                e.Cell.Row.Cells("QuoteExtValue").Value = Decimal.Parse(dblExtValue)
                lngSectionId = CType(e.Cell.Row.Cells("QuoteSectionID").Value, Long)
                clsDatabaseFunctions.QuotesUpdate(lngQuoteId, strDescription, Nothing, dblRate, dblUnit, dblExt, dblExtValue, dblSubbie, dblERW, dblLabour, dblTotal, lngSectionId)
            Else

                ' The group and order values for the new line come from the Welder grid rather
                ' than the Administrator grid.
                GetGroupAndOrder(dg.Welder, lngGroup, lngOrder)

                'Id in the grid to get the pkid needed to update these values
                strDescription = CType(e.Cell.Row.Cells("QuoteDescription").Value, String)
                dblRate = CType(e.Cell.Row.Cells("QuoteRate").Value, Double)
                dblUnit = CType(e.Cell.Row.Cells("QuoteUnit").Value, Double)
                dblExt = CType(e.Cell.Row.Cells("QuoteExt").Value, Double)
                dblSubbie = CType(e.Cell.Row.Cells("QuoteSubbie").Value, Double)
                dblERW = CType(e.Cell.Row.Cells("QuoteERW").Value, Double)
                dblLabour = CType(e.Cell.Row.Cells("QuoteLabour").Value, Double)
                dblExtValue = dblUnit * dblRate * (dblExt / 100)
                lngSectionId = CType(e.Cell.Row.Cells("QuoteSectionID").Value, Long)
                ' As in the Administration insert, Total is passed as Rate * Unit and the row's
                ' own Total cell is not set here.
                clsDatabaseFunctions.QuotesInsert(strDescription, strSpecifications, dblRate, dblUnit, dblExt, dblExtValue, dblSubbie, dblERW, dblLabour, lngGroup, lngOrder, lngSectionId, ApplicationVariables.gJobSectionID, dblRate * dblUnit)
                ' The Welder grid is refreshed after the insert, and the row's QuoteID is not set
                ' in this handler.
                PopulateDG(dg.Welder)
            End If
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Matches the Administration layout column for column, so the shared delete handler and this
    ''' grid's update handler read the same columns.
    ''' </summary>
    Private Sub dgWelderQualification_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgWelderQualification.InitializeLayout
        With dgWelderQualification.DisplayLayout
            .BorderStyle = UIElementBorderStyle.Rounded1Etched
            .Bands(0).Columns("QuoteID").Hidden = True
            .Bands(0).Columns("QuoteOrder").Hidden = True
            .Bands(0).Columns("QuoteOperation").Hidden = True

            .Bands(0).Columns("QuoteDescription").Header.Caption = "Description"
            .Bands(0).Columns("QuoteDescription").Width = 250

            .Bands(0).Columns("QuoteRate").Header.Caption = "Rate"
            .Bands(0).Columns("QuoteRate").Format = "c"
            .Bands(0).Columns("QuoteRate").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            ' The zero defaults keep the Double conversions in
            ' dgWelderQualification_AfterCellUpdate from failing on new rows.
            .Bands(0).Columns("QuoteRate").DefaultCellValue = 0

            .Bands(0).Columns("QuoteUnit").Header.Caption = "Unit"
            .Bands(0).Columns("QuoteUnit").Format = "d"
            .Bands(0).Columns("QuoteUnit").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Bands(0).Columns("QuoteUnit").DefaultCellValue = 0


            .Bands(0).Columns("QuoteExt").Header.Caption = "Ext"
            .Bands(0).Columns("QuoteExt").Format = "d"
            .Bands(0).Columns("QuoteExt").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Bands(0).Columns("QuoteExt").DefaultCellValue = 0


            .Bands(0).Columns("QuoteExtValue").Header.Caption = "Ext Value"
            .Bands(0).Columns("QuoteExtValue").Format = "c"
            .Bands(0).Columns("QuoteExtValue").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Bands(0).Columns("QuoteExtValue").DefaultCellValue = 0
            .Bands(0).Columns("QuoteExtValue").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled

            .Bands(0).Columns("QuoteSubbie").Header.Caption = "Subbie"
            .Bands(0).Columns("QuoteSubbie").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Bands(0).Columns("QuoteSubbie").DefaultCellValue = 0

            .Bands(0).Columns("QuoteERW").Header.Caption = "ERW"
            .Bands(0).Columns("QuoteERW").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Bands(0).Columns("QuoteERW").DefaultCellValue = 0

            .Bands(0).Columns("QuoteLabour").Header.Caption = "Labour"
            .Bands(0).Columns("QuoteLabour").Format = "c"
            .Bands(0).Columns("QuoteLabour").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Bands(0).Columns("QuoteLabour").DefaultCellValue = 0


            .Bands(0).Columns("QuoteTotal").Header.Caption = "Total"
            .Bands(0).Columns("QuoteTotal").Format = "c"
            .Bands(0).Columns("QuoteTotal").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Bands(0).Columns("QuoteTotal").DefaultCellValue = 0
            .Bands(0).Columns("QuoteTotal").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled

            .Bands(0).Columns("QuoteSectionID").Header.Caption = "Section"
            ' New rows default their section to lngSection, shown through the cmbSections value
            ' list.
            .Bands(0).Columns("QuoteSectionID").ValueList = cmbSections
            .Bands(0).Columns("QuoteSectionID").DefaultCellValue = lngSection

            .Bands(0).Columns("QuoteGroup").Hidden = True


        End With
    End Sub
#End Region

#Region "Material Functions"
    ''' <summary>
    ''' Binds dgMaterials to the materials dataset for the given job section, replacing whatever the
    ''' grid showed before.
    ''' </summary>
    Private Sub PopulatedgMaterials(ByVal lngJobSectionID As Long)
        Dim ds As DataSet = clsDatabaseFunctions.QuoteMaterialsGetDataset(lngJobSectionID)
        dgMaterials.DataSource = ds
        dgMaterials.DataBind()
    End Sub

    ''' <summary>
    ''' Recalculates a material row's total cost from unit, unit cost and markup, shows it, and then
    ''' saves it. Whether to update or insert is decided by a database lookup, not by the row's own
    ''' ID.
    ''' </summary>
    Private Sub dgMaterials_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgMaterials.AfterCellUpdate
        Dim dblUnit As Double
        Dim dblMarkup As Double
        Dim dblUnitCost As Double
        Dim dblTotalCost As Double
        Dim lngMaterialId As Long            'This is the primary key

        'This is a safety catch, incase the values cannot be converted to a number
        Try
            ' Any of these values that cannot be converted ends the handler through the Catch,
            ' with nothing computed or saved, and the error is shown.
            dblUnit = CType(e.Cell.Row.Cells("QuoteMaterialUnit").Value, Double)
            dblUnitCost = CType(e.Cell.Row.Cells("QuoteMaterialUnitCost").Value, Double)
            dblMarkup = CType(e.Cell.Row.Cells("QuoteMaterialMarkup").Value, Double)

            'Calc the total cost
            If dblMarkup > 0 Then
                ' Markup is a percentage added on top. With Unit 10, UnitCost 5 and Markup 20, the
                ' result is 50 * 1.2 = 60.
                dblTotalCost = (dblUnit * dblUnitCost) * (1 + dblMarkup / 100)
            Else
                ' A markup of zero or less is ignored, so Unit 10 and UnitCost 5 give 50.
                dblTotalCost = (dblUnit * dblUnitCost)
            End If
            'Set the total cost on the screen.
            e.Cell.Row.Cells("QuoteMaterialTotalCost").Value = Decimal.Parse(dblTotalCost)

            'Now update the database
            'First, check to see if the item already exists inside the database
            'If so, do and update, if not do an insert.

            lngMaterialId = clsDatabaseFunctions.QuoteMaterialsCheck(ApplicationVariables.gJobSectionID, CType(e.Cell.Row.Cells("PartID").Value, Long))

            ' A positive result from QuoteMaterialsCheck for this job section and PartID means a
            ' saved record already exists.
            If lngMaterialId > 0 Then
                ' The update reuses the ID returned by the lookup, sends Sqm and TotalSqm straight
                ' from the row, and sends an empty string in the text argument.
                clsDatabaseFunctions.QuoteMaterialsUpdate(lngMaterialId, CType(e.Cell.Row.Cells("PartID").Value, Long), dblUnit, dblUnitCost, dblTotalCost, CType(e.Cell.Row.Cells("QuoteMaterialSqm").Value, Double), CType(e.Cell.Row.Cells("QuoteMaterialTotalSqm").Value, Double), "", dblMarkup)
            Else
                ' The insert takes the same values as the update and also the current
                ' gJobSectionID.
                clsDatabaseFunctions.QuoteMaterialsInsert(CType(e.Cell.Row.Cells("PartID").Value, Long), dblUnit, dblUnitCost, dblTotalCost, CType(e.Cell.Row.Cells("QuoteMaterialSqm").Value, Double), CType(e.Cell.Row.Cells("QuoteMaterialTotalSqm").Value, Double), "", dblMarkup, ApplicationVariables.gJobSectionID)
            End If
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Deletes saved material records for the rows being removed from dgMaterials.
    ''' </summary>
    Private Sub dgMaterials_BeforeRowsDeleted(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles dgMaterials.BeforeRowsDeleted
        Dim lngMaterialId As Long
        ' Unlike the shared quote-line handler, this one always switches off the grid prompt and
        ' always asks its own Yes/No question.
        e.DisplayPromptMsg = False
        If System.Windows.Forms.MessageBox.Show("Delete the selected rows?", "Delete", System.Windows.Forms.MessageBoxButtons.YesNo) <> System.Windows.Forms.DialogResult.Yes Then
            e.Cancel = True
            Return
        End If
        For Each row As UltraGridRow In e.Rows
            lngMaterialId = 0
            'Get materials id from the first column of the grid
            If Not row.Cells(0).Value Is DBNull.Value Then
                ' The first cell is assigned to the Long through an implicit conversion.
                lngMaterialId = row.Cells(0).Value
            End If
            'This is to prevent deleting rows that you have not inserted into the current table yet.
            If lngMaterialId > 0 Then
                ' Rows with no positive ID in their first cell have no saved record, so they are
                ' removed from the grid only.
                clsDatabaseFunctions.QuoteMaterialsDelete(lngMaterialId)
            End If
        Next
    End Sub
#End Region

End Class
