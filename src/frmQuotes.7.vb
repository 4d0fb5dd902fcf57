' Sets up two quote-line grids, keeps their computed columns and stored rows in step with user
' edits, and handles the insurance figure of the quote summary. The InitializeLayout handlers hide
' internal key columns, caption and format the rest, lock the computed Ext Value and Total
' columns, and give new rows zeroed numbers and the current section. After a cell in the supply
' grid changes, the row's Total and Ext Value are recomputed. The row is then updated in the
' database by QuoteID, or, when it has no ID yet, inserted and the grid reloaded. Leaving the
' insurance box saves that figure and recomputes the grand total label.
Imports Infragistics.Win.UltraWinGrid
Imports System.Text.RegularExpressions
Imports System.ComponentModel

Partial Public Class frmQuotes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the grid binds its data, and every column key used here must match a column of the
    ''' bound quote table. Ext Value and Total are set up as read-only because their values come
    ''' from the other cells rather than from typing.
    ''' </summary>
    Private Sub dgMobilisation_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgMobilisation.InitializeLayout
        Me.dgMobilisation.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        ' The key, ordering and operation columns stay in the data so they can be saved, but the
        ' user does not see them.
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteID").Hidden = True
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteOrder").Hidden = True
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteOperation").Hidden = True

        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteDescription").Header.Caption = "Description"
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteDescription").Width = 250

        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteRate").Header.Caption = "Rate"
        ' Format "c" shows the value as currency in the current culture, while "d" on the Unit and
        ' Ext columns shows whole numbers.
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteRate").Format = "c"
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteRate").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ' A default of 0 on each numeric column gives a newly added row numbers that CDbl can
        ' convert, instead of empty cells.
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteRate").DefaultCellValue = 0

        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteUnit").Header.Caption = "Unit"
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteUnit").Format = "d"
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteUnit").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteUnit").DefaultCellValue = 0

        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteExt").Header.Caption = "Ext"
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteExt").Format = "d"
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteExt").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteExt").DefaultCellValue = 0

        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteExtValue").Header.Caption = "Ext Value"
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteExtValue").Format = "c"
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteExtValue").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteExtValue").DefaultCellValue = 0
        ' Disabled cells cannot be edited, so Ext Value only ever holds the computed figure.
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteExtValue").CellActivation = Activation.Disabled

        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteSubbie").Header.Caption = "Subbie"
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteSubbie").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteSubbie").DefaultCellValue = 0

        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteERW").Header.Caption = "ERW"
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteERW").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteERW").DefaultCellValue = 0

        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteLabour").Header.Caption = "Labour"
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteLabour").Format = "c"
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteLabour").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteLabour").DefaultCellValue = 0

        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteTotal").Header.Caption = "Total"
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteTotal").Format = "c"
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteTotal").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteTotal").DefaultCellValue = 0
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteTotal").CellActivation = Activation.Disabled

        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteSectionID").Header.Caption = "Section"
        ' Binding the column to cmbSections shows section names in a dropdown while the cell keeps
        ' the section id, which is later read as QuoteSectionID. New rows start in the section
        ' held in lngSection.
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteSectionID").ValueList = cmbSections
        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteSectionID").DefaultCellValue = lngSection

        Me.dgMobilisation.DisplayLayout.Bands(0).Columns("QuoteGroup").Hidden = True
    End Sub

    ''' <summary>
    ''' Recomputes the edited supply row and writes it to the database. For example, Rate 50, Unit 4
    ''' and Ext 10 give Total 50 * 4 = 200 and Ext Value 4 * 50 * (10 / 100) = 20.
    ''' </summary>
    Private Sub dgSupplySite_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgSupplySite.AfterCellUpdate
        Dim labour As Double
        Dim rate As Double
        Dim extvalue As Double = 0.0
        Dim ext As Double
        Dim subbie As Double
        Dim total As Double = 0.0
        Dim total2 As Double
        Dim erw As Double
        Dim group As Double
        Dim Order As Double
        Dim checklistid As Long = 0
        Dim description As String = ""
        Dim operation As String = ""
        Dim id As Long

        Try
            ' A row with a stored QuoteID is an existing quote line and is updated. A new row
            ' still holds DBNull there and is inserted instead.
            If Not e.Cell.Row.Cells("QuoteID").Value Is DBNull.Value Then
                checklistid = CLng(e.Cell.Row.Cells("QuoteID").Value)

                description = CStr(e.Cell.Row.Cells("QuoteDescription").Value)
                ' Every numeric cell goes through CDbl, so an empty or non-numeric cell throws and
                ' lands in the Catch below, which shows the message and saves nothing.
                rate = CDbl(e.Cell.Row.Cells("QuoteRate").Value)
                ext = CDbl(e.Cell.Row.Cells("QuoteUnit").Value)
                extvalue = CDbl(e.Cell.Row.Cells("QuoteExt").Value)
                subbie = CDbl(e.Cell.Row.Cells("QuoteSubbie").Value)
                erw = CDbl(e.Cell.Row.Cells("QuoteERW").Value)
                labour = CDbl(e.Cell.Row.Cells("QuoteLabour").Value)
                total2 = rate * ext
                ' CStr and Decimal.Parse both follow the current culture, so the Double passes
                ' through its text form on the way into the Decimal cell.
                e.Cell.Row.Cells("QuoteTotal").Value = Decimal.Parse(CStr(total2))

                ' Ext acts as a percentage of Rate times Unit, so an Ext of 0 gives an Ext Value
                ' of 0.
                total = ext * rate * (extvalue / 100)
                e.Cell.Row.Cells("QuoteExtValue").Value = Decimal.Parse(CStr(total))

                'handle different sections
                id = CLng(e.Cell.Row.Cells("QuoteSectionID").Value)

                ' On update, operation is passed as Nothing, whereas the insert below passes an
                ' empty string.
                clsDatabaseFunctions.QuotesUpdate(checklistid, description, Nothing, rate, ext, extvalue, total, subbie, erw, labour, total2, id)
            Else
                ' For a new row, the supply grid's group and order are filled into group and Order
                ' by reference before the insert uses them.
                GetGroupAndOrder(dg.Supply, group, Order)
                description = CStr(e.Cell.Row.Cells("QuoteDescription").Value)
                rate = CDbl(e.Cell.Row.Cells("QuoteRate").Value)
                ext = CDbl(e.Cell.Row.Cells("QuoteUnit").Value)
                extvalue = CDbl(e.Cell.Row.Cells("QuoteExt").Value)
                subbie = CDbl(e.Cell.Row.Cells("QuoteSubbie").Value)
                erw = CDbl(e.Cell.Row.Cells("QuoteERW").Value)
                labour = CDbl(e.Cell.Row.Cells("QuoteLabour").Value)
                ' On insert ExtValue and Total are computed as on update.
                total = ext * rate * (extvalue / 100)
                id = CLng(e.Cell.Row.Cells("QuoteSectionID").Value)
                ' The row total goes in directly as rate * ext, and the computed cells of this row
                ' are not written here.
                clsDatabaseFunctions.QuotesInsert(description, operation, rate, ext, extvalue, total, subbie, erw, labour, group, Order, id, ApplicationVariables.gJobSectionID, rate * ext)
                ' The grid is reloaded after the insert. A later edit of this row takes the update
                ' branch only once the row carries a QuoteID; while it stays DBNull, each edit
                ' inserts again.
                PopulateDG(dg.Supply)
            End If
        Catch ex As Exception
            ' Any failure is shown to the user and not rethrown, so the edit stays in the grid
            ' even when the database call did not happen.
            MessageBox.Show(ex.Message, "Quotes", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Lays out the supply grid the same way as the mobilisation grid. The column keys used here
    ''' are also read by dgSupplySite_AfterCellUpdate, so renaming a column needs both places
    ''' changed.
    ''' </summary>
    Private Sub dgSupplySite_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgSupplySite.InitializeLayout
        Me.dgSupplySite.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteID").Hidden = True
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteOrder").Hidden = True
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteOperation").Hidden = True

        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteDescription").Header.Caption = "Description"
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteDescription").Width = 250

        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteRate").Header.Caption = "Rate"
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteRate").Format = "c"
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteRate").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteRate").DefaultCellValue = 0

        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteUnit").Header.Caption = "Unit"
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteUnit").Format = "d"
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteUnit").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteUnit").DefaultCellValue = 0

        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteExt").Header.Caption = "Ext"
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteExt").Format = "d"
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteExt").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteExt").DefaultCellValue = 0

        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteExtValue").Header.Caption = "Ext Value"
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteExtValue").Format = "c"
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteExtValue").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteExtValue").DefaultCellValue = 0
        ' Ext Value is computed in dgSupplySite_AfterCellUpdate, so the user cannot edit it.
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteExtValue").CellActivation = Activation.Disabled

        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteSubbie").Header.Caption = "Subbie"
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteSubbie").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteSubbie").DefaultCellValue = 0

        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteERW").Header.Caption = "ERW"
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteERW").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteERW").DefaultCellValue = 0

        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteLabour").Header.Caption = "Labour"
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteLabour").Format = "c"
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteLabour").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteLabour").DefaultCellValue = 0

        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteTotal").Header.Caption = "Total"
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteTotal").Format = "c"
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteTotal").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteTotal").DefaultCellValue = 0
        ' Total is likewise computed as Rate times Unit and is not editable.
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteTotal").CellActivation = Activation.Disabled

        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteSectionID").Header.Caption = "Section"
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteSectionID").ValueList = cmbSections
        ' New supply rows default to the section held in lngSection, and that id is stored with
        ' the row on insert.
        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteSectionID").DefaultCellValue = lngSection

        Me.dgSupplySite.DisplayLayout.Bands(0).Columns("QuoteGroup").Hidden = True
    End Sub

    ''' <summary>
    ''' Saves the insurance amount to the summary of the current job section and refreshes the grand
    ''' total.
    ''' </summary>
    Private Sub txtAddInsurance_LostFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddInsurance.LostFocus
        Dim ds As DataSet
        Dim r As Boolean

        ' Text that IsNumeric rejects, including an empty box, is treated as 0 rather than raising
        ' an error.
        r = IsNumeric(txtAddInsurance.Text)
        If r = True Then
            dblInsurance = CDbl(txtAddInsurance.Text)
        Else
            dblInsurance = 0
        End If

        ' Only the first summary row for the job section is used. When there is none, nothing is
        ' saved and the label keeps its old text, though dblInsurance has already changed.
        ds = clsDatabaseFunctions.QuoteSummaryGetDataset(ApplicationVariables.gJobSectionID)
        r = ds.Tables(0).Rows.Count > 0
        If r = True Then
            lngID = CLng(ds.Tables(0).Rows(0)("QuoteSummaryID"))
            clsDatabaseFunctions.QuoteSummaryUpdateInsurance(lngID, dblInsurance)

            ' Admin and profit margins are percentages of the subtotal less contingency, and
            ' insurance is added on top. For example, SubTotal1 1000, contingency 100, admin 10
            ' and profit 5 give 1000 + 90 + 45 + 0 = 1135 with no insurance, or 1185 with
            ' insurance 50.
            lblGrandTotal.Text = Format((SubTotal1 + (dblAdminMargin / 100) * (SubTotal1 - dblContigency) + (dblProfitMargin / 100) * (SubTotal1 - dblContigency) + dblInsurance), "c")
        End If

    End Sub

    ''' <summary>
    ''' Section ids run from 5 to 18.
    ''' </summary>
    Private Enum Sections
        TransportToSite = 5
        FitSupport = 6
        OnSiteInstall = 7
        OnSiteSpoolsNDT = 8
        OnSiteHydroTest = 9
        OnSiteMDR = 10
        OnSitePainting = 11
        FabPipeSupports = 12
        PaintSupportFab = 13
        ShopFab = 14
        ShopSpoolsNDT = 15
        ShopHydroTest = 16
        ShopMDR = 17
        ShopSpoolsPaint = 18
    End Enum

    ''' <summary>
    ''' Identifies the form's quote grids by number. dgSupplySite passes dg.Supply (3) to
    ''' GetGroupAndOrder and PopulateDG.
    ''' </summary>
    Private Enum dg
        Administrator = 1
        Welder = 2
        Supply = 3
        Mobilisation = 4
        Site = 5
        ShopFabrication = 6
        DeMobilisation = 7
        Contingency = 8
    End Enum

End Class
