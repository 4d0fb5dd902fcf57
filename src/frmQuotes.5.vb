' Sets up the layout of the quote form's material, demobilisation and shop fabrication grids, and
' saves each edit made in the two cost grids. When a cell in one of those grids changes, the
' handler reads the whole row and works out Total as Rate × Unit and Ext Value as that product
' times Ext / 100. A row that already has a QuoteID is updated in place. A row without one is
' inserted under a group and order from GetGroupAndOrder, and the grid is then reloaded through
' PopulateDG. The layout handlers give the numeric columns a default of 0, so a new row's cells
' can be read as Double by the edit handlers.
Partial Public Class frmQuotes
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region


#Region "Form Functionality"

#Region "Materials"

    ''' <summary>
    ''' Sets only captions, widths, formats and visibility for band 0; no edit handler for this grid
    ''' is shown. Each column name must exist in the bound data, or the indexer lookup fails when
    ''' the layout is built.
    ''' </summary>
    Private Sub dgMaterials_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgMaterials.InitializeLayout

        dgMaterials.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        ' QuoteMaterialID and PartID are kept in the row for later lookups but never shown.
        dgMaterials.DisplayLayout.Bands(0).Columns("QuoteMaterialID").Hidden = True
        dgMaterials.DisplayLayout.Bands(0).Columns("PartNumber").Header.Caption = "Part"
        ' PartNumber cannot be typed into, so a material's part can only change through whatever
        ' sets the row's data.
        dgMaterials.DisplayLayout.Bands(0).Columns("PartNumber").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        dgMaterials.DisplayLayout.Bands(0).Columns("QuoteMaterialUnit").Header.Caption = "Unit"
        dgMaterials.DisplayLayout.Bands(0).Columns("QuoteMaterialUnit").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        dgMaterials.DisplayLayout.Bands(0).Columns("QuoteMaterialUnit").Width = 70
        dgMaterials.DisplayLayout.Bands(0).Columns("QuoteMaterialUnitCost").Header.Caption = "Unit($)"
        dgMaterials.DisplayLayout.Bands(0).Columns("QuoteMaterialUnitCost").Format = "c"
        dgMaterials.DisplayLayout.Bands(0).Columns("QuoteMaterialUnitCost").Width = 70
        dgMaterials.DisplayLayout.Bands(0).Columns("QuoteMaterialUnitCost").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        dgMaterials.DisplayLayout.Bands(0).Columns("QuoteMaterialMarkup").Header.Caption = "Ext (%)"
        dgMaterials.DisplayLayout.Bands(0).Columns("QuoteMaterialMarkup").Format = "d"
        dgMaterials.DisplayLayout.Bands(0).Columns("QuoteMaterialMarkup").Width = 70
        dgMaterials.DisplayLayout.Bands(0).Columns("QuoteMaterialMarkup").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        dgMaterials.DisplayLayout.Bands(0).Columns("QuoteMaterialTotalCost").Header.Caption = "Total ($)"
        dgMaterials.DisplayLayout.Bands(0).Columns("QuoteMaterialTotalCost").Format = "c"
        dgMaterials.DisplayLayout.Bands(0).Columns("QuoteMaterialTotalCost").Width = 70
        dgMaterials.DisplayLayout.Bands(0).Columns("QuoteMaterialTotalCost").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ' Total ($) is read-only, so users see a computed value rather than entering one.
        dgMaterials.DisplayLayout.Bands(0).Columns("QuoteMaterialTotalCost").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        dgMaterials.DisplayLayout.Bands(0).Columns("QuoteMaterialSqm").Header.Caption = "sqm"
        dgMaterials.DisplayLayout.Bands(0).Columns("QuoteMaterialSqm").Format = "d"
        dgMaterials.DisplayLayout.Bands(0).Columns("QuoteMaterialSqm").Width = 70
        dgMaterials.DisplayLayout.Bands(0).Columns("QuoteMaterialSqm").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        dgMaterials.DisplayLayout.Bands(0).Columns("QuoteMaterialTotalSqm").Header.Caption = "Total sqm"
        dgMaterials.DisplayLayout.Bands(0).Columns("QuoteMaterialTotalSqm").Format = "d"
        dgMaterials.DisplayLayout.Bands(0).Columns("QuoteMaterialTotalSqm").Width = 70
        dgMaterials.DisplayLayout.Bands(0).Columns("QuoteMaterialTotalSqm").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        dgMaterials.DisplayLayout.Bands(0).Columns("QuoteMaterialNotes").Header.Caption = "Note"

        ' PartID is hidden like QuoteMaterialID; it stays available to code that reads the row.
        dgMaterials.DisplayLayout.Bands(0).Columns("PartID").Hidden = True


    End Sub

#End Region

#Region "DeMobilisation"

    ''' <summary>
    ''' Runs after any cell in a demobilisation row is committed, and recomputes and saves the
    ''' entire row rather than just the changed cell. Locals left without an initializer still start
    ''' at 0 under VB rules.
    ''' </summary>
    Private Sub dgDeMobilsation_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgDeMobilsation.AfterCellUpdate
        Dim dblRate As Double = 0
        Dim dblUnit As Double

        Dim dblExt As Double = 0
        Dim dblExtValue As Double = 0

        Dim dblSubbie As Double = 0
        Dim dblERW As Double = 0
        Dim dblLabour As Double = 0
        Dim dblTotal As Double

        Dim lngQuoteID As Long = 0
        Dim lngSectionID As Long

        Dim strDescription As String = ""
        Dim strNotes As String = ""

        Dim dblGroup As Double
        Dim dblOrder As Double

        Try

            ' A DBNull QuoteID means the row has not been saved yet, so it takes the insert branch
            ' below. Any other value means the row exists and is updated.
            If e.Cell.Row.Cells("QuoteID").Value IsNot DBNull.Value Then
                ' Each read below converts a cell value to Double or Long. A DBNull in any of
                ' these cells throws, the catch block shows the message, and nothing is saved.
                lngQuoteID = e.Cell.Row.Cells("QuoteID").Value
                strDescription = e.Cell.Row.Cells("QuoteDescription").Value()
                dblRate = e.Cell.Row.Cells("QuoteRate").Value()
                dblUnit = e.Cell.Row.Cells("QuoteUnit").Value()
                dblExt = e.Cell.Row.Cells("QuoteExt").Value()
                dblSubbie = e.Cell.Row.Cells("QuoteSubbie").Value()
                dblERW = e.Cell.Row.Cells("QuoteERW").Value()
                dblLabour = e.Cell.Row.Cells("QuoteLabour").Value()
                ' Example: Rate 50 and Unit 4 give a Total of 200. The Double is converted to text
                ' and parsed back to Decimal before it is written to the cell.
                dblTotal = dblRate * dblUnit
                e.Cell.Row.Cells("QuoteTotal").Value() = Decimal.Parse(dblTotal)
                ' Ext is a percentage of Rate × Unit. Continuing the example, Ext 10 gives 200 ×
                ' 10 / 100 = 20.
                dblExtValue = (dblUnit * dblRate) * (dblExt / 100)
                e.Cell.Row.Cells("QuoteExtValue").Value() = Decimal.Parse(dblExtValue)
                lngSectionID = e.Cell.Row.Cells("QuoteSectionID").Value()

                ' Notes is passed as Nothing on update, while the insert branch passes an empty
                ' string. The computed Total and Ext Value go to the database along with the
                ' values the user entered.
                clsDatabaseFunctions.QuotesUpdate(lngQuoteID, strDescription, Nothing, dblRate, dblUnit, dblExt, dblExtValue, dblSubbie, dblERW, dblLabour, dblTotal, lngSectionID)
            Else

                ' Group and order are fetched for the demobilisation grid before the row is read,
                ' so the new record is placed using the values returned at this moment.
                GetGroupAndOrder(dg.DeMobilisation, dblGroup, dblOrder)
                strDescription = e.Cell.Row.Cells("QuoteDescription").Value()
                dblRate = e.Cell.Row.Cells("QuoteRate").Value()
                dblUnit = e.Cell.Row.Cells("QuoteUnit").Value()
                dblExt = e.Cell.Row.Cells("QuoteExt").Value()
                dblSubbie = e.Cell.Row.Cells("QuoteSubbie").Value()
                dblERW = e.Cell.Row.Cells("QuoteERW").Value()
                dblLabour = e.Cell.Row.Cells("QuoteLabour").Value()
                ' On insert, ext value and total are computed as on update.
                e.Cell.Row.Cells("QuoteLabour").Value() = Decimal.Parse(dblLabour)
                ' Ext Value uses the same formula as the update branch, but on this path it is
                ' only passed to the insert and not written back to a cell.
                dblExtValue = (dblUnit * dblRate) * (dblExt / 100)
                lngSectionID = e.Cell.Row.Cells("QuoteSectionID").Value()

                ' The last argument, Rate × Unit, is the total. It is computed inline here because
                ' dblTotal is left at 0 on this path. gJobSectionID is form-level state passed
                ' with every insert.
                clsDatabaseFunctions.QuotesInsert(strDescription, strNotes, dblRate, dblUnit, dblExt, dblExtValue, dblSubbie, dblERW, dblLabour, dblGroup, dblOrder, lngSectionID, gJobSectionID, dblRate * dblUnit)
                ' Nothing in this handler sets the row's QuoteID. Without this reload, the row
                ' would keep a DBNull QuoteID and the next edit would insert it again.
                PopulateDG(dg.DeMobilisation)
            End If
        Catch ex As Exception
            ' Errors from reading cells, parsing or the database call are reported here. The grid
            ' keeps whatever was already written to its cells.
            MessageBox.Show(ex.Message, "Demobilisation", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally

        End Try


    End Sub

    ''' <summary>
    ''' Defines the columns the AfterCellUpdate handler above reads. The DefaultCellValue of 0 on
    ''' each numeric column lets a freshly added row be cast to Double without hitting DBNull.
    ''' </summary>
    Private Sub dgDeMobilsation_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgDeMobilsation.InitializeLayout
        dgDeMobilsation.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched

        ' QuoteID is hidden but still read by the edit handler to choose between update and
        ' insert, as are QuoteGroup and QuoteOrder for a row's position.
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteID").Hidden = True
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteOrder").Hidden = True
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteOperation").Hidden = True
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteDescription").Header.Caption = "Description"
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteDescription").Width = 250

        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteRate").Header.Caption = "Rate"
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteRate").Format = "c"
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteRate").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ' Rate, Unit and Ext all default to 0, so a new row shows Total 0 and Ext Value 0 until
        ' Rate and Unit are both entered.
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteRate").DefaultCellValue = 0

        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteUnit").Header.Caption = "Unit"
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteUnit").Format = "d"
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteUnit").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteUnit").DefaultCellValue = 0

        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteExt").Header.Caption = "Ext"
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteExt").Format = "d"
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteExt").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteExt").DefaultCellValue = 0

        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteExtValue").Header.Caption = "Ext Value"
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteExtValue").Format = "c"
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteExtValue").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteExtValue").DefaultCellValue = 0
        ' Ext Value is read-only because the edit handler overwrites it from Rate, Unit and Ext.
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteExtValue").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteSubbie").Header.Caption = "Subbie"
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteSubbie").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteSubbie").DefaultCellValue = 0

        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteERW").Header.Caption = "ERW"
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteERW").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteERW").DefaultCellValue = 0

        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteLabour").Header.Caption = "Labour"
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteLabour").Format = "c"
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteLabour").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteLabour").DefaultCellValue = 0

        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteTotal").Header.Caption = "Total"
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteTotal").Format = "c"
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteTotal").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteTotal").DefaultCellValue = 0
        ' Total is likewise read-only, since it is always replaced by Rate × Unit when an existing
        ' row is edited.
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteTotal").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteSectionID").Header.Caption = "Section"
        ' The cell stores a section ID that the edit handler reads as a Long, while cmbSections
        ' supplies the list the user picks from.
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteSectionID").ValueList = cmbSections
        ' New rows start in the form's current lngSection, which is read when the layout is
        ' initialised.
        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteSectionID").DefaultCellValue = lngSection

        dgDeMobilsation.DisplayLayout.Bands(0).Columns("QuoteGroup").Hidden = True

    End Sub

#End Region

#Region "ShopFabrication"

    ''' <summary>
    ''' Follows the same sequence as the demobilisation handler, applied to the shop fabrication
    ''' grid and its own grouping.
    ''' </summary>
    Private Sub dgShopFabrication_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgShopFabrication.AfterCellUpdate
        Dim dblRate As Double = 0
        Dim dblUnit As Double

        Dim dblExt As Double = 0
        Dim dblExtValue As Double = 0

        Dim dblSubbie As Double = 0
        Dim dblERW As Double = 0
        Dim dblLabour As Double = 0
        Dim dblTotal As Double

        Dim lngQuoteID As Long = 0
        Dim lngSectionID As Long

        Dim strDescription As String = ""
        Dim strNotes As String = ""

        Dim dblGroup As Double
        Dim dblOrder As Double

        Try

            ' As above, a DBNull QuoteID sends an unsaved row down the insert branch.
            If e.Cell.Row.Cells("QuoteID").Value IsNot DBNull.Value Then
                lngQuoteID = e.Cell.Row.Cells("QuoteID").Value
                strDescription = e.Cell.Row.Cells("QuoteDescription").Value()
                dblRate = e.Cell.Row.Cells("QuoteRate").Value()
                dblUnit = e.Cell.Row.Cells("QuoteUnit").Value()
                dblExt = e.Cell.Row.Cells("QuoteExt").Value()
                dblSubbie = e.Cell.Row.Cells("QuoteSubbie").Value()
                dblERW = e.Cell.Row.Cells("QuoteERW").Value()
                dblLabour = e.Cell.Row.Cells("QuoteLabour").Value()
                ' Example: Rate 120, Unit 3 and Ext 5 give a Total of 360 and an Ext Value of 360
                ' × 5 / 100 = 18. Both values are written back to the read-only cells.
                dblTotal = dblRate * dblUnit
                e.Cell.Row.Cells("QuoteTotal").Value() = Decimal.Parse(dblTotal)
                dblExtValue = (dblUnit * dblRate) * (dblExt / 100)
                e.Cell.Row.Cells("QuoteExtValue").Value() = Decimal.Parse(dblExtValue)
                lngSectionID = e.Cell.Row.Cells("QuoteSectionID").Value()

                clsDatabaseFunctions.QuotesUpdate(lngQuoteID, strDescription, Nothing, dblRate, dblUnit, dblExt, dblExtValue, dblSubbie, dblERW, dblLabour, dblTotal, lngSectionID)
            Else

                ' Passing dg.ShopFabrication means the group and order are worked out for this
                ' grid, not for demobilisation.
                GetGroupAndOrder(dg.ShopFabrication, dblGroup, dblOrder)
                strDescription = e.Cell.Row.Cells("QuoteDescription").Value()
                dblRate = e.Cell.Row.Cells("QuoteRate").Value()
                dblUnit = e.Cell.Row.Cells("QuoteUnit").Value()
                dblExt = e.Cell.Row.Cells("QuoteExt").Value()
                dblSubbie = e.Cell.Row.Cells("QuoteSubbie").Value()
                dblERW = e.Cell.Row.Cells("QuoteERW").Value()
                dblLabour = e.Cell.Row.Cells("QuoteLabour").Value()
                ' Only Labour is written back on insert. Total and Ext Value cells keep their
                ' defaults until the reload below.
                e.Cell.Row.Cells("QuoteLabour").Value() = Decimal.Parse(dblLabour)
                dblExtValue = (dblUnit * dblRate) * (dblExt / 100)
                lngSectionID = e.Cell.Row.Cells("QuoteSectionID").Value()

                ' Uses the same argument order as the demobilisation insert, with Rate × Unit as
                ' the final total argument.
                clsDatabaseFunctions.QuotesInsert(strDescription, strNotes, dblRate, dblUnit, dblExt, dblExtValue, dblSubbie, dblERW, dblLabour, dblGroup, dblOrder, lngSectionID, gJobSectionID, dblRate * dblUnit)
                ' The reload replaces the grid's rows, which is what stops a second edit of this
                ' row from inserting it again.
                PopulateDG(dg.ShopFabrication)
            End If
        Catch ex As Exception
            ' The caption names the grid so the user can tell which grid failed.
            MessageBox.Show(ex.Message, "Shop Fabrication", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally

        End Try


    End Sub

#End Region

#End Region


End Class
