' Lays out two of the quote grids and saves edits made in two of them. The shop and site
' fabrication layouts are identical: they hide the key and bookkeeping columns, format the money
' columns, give numeric columns a zero default and make Ext Value and Total read-only. The site
' fabrication and mobilisation edit handlers share one flow. After any cell changes they read the
' whole row and recompute Total (rate × unit) and Ext Value (unit × rate × ext / 100). A row whose
' QuoteID is already set is updated in the database by that ID; a row whose QuoteID is still
' DBNull is inserted under the current job section, and then its grid is reloaded. Any exception
' ends in a message box titled with the grid's name.
Imports Infragistics.Win.UltraWinGrid
Imports SteelManufacturingSystemBusinessFramework

Partial Public Class frmQuotes
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer support code "

#End Region

#Region "Shop Fabrication"
    ''' <summary>
    ''' Runs when the shop fabrication grid builds its layout and configures band 0 by column key;
    ''' dgSiteFabrication_InitializeLayout below repeats every setting, so a column change here has
    ''' a twin there.
    ''' </summary>
    Private Sub dgShopFabrication_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgShopFabrication.InitializeLayout
        Me.dgShopFabrication.DisplayLayout.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)

        '================================================================================================
        '   This part lays out all the columns in the data grid so that the info looks neater
        '================================================================================================

        'this makes the ID Column invisible
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteID").Hidden = True

        'Remove unwanted columns that are not required to be seen by the users
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteOrder").Hidden = True
        ' Hiding only takes a column out of view; its values remain in the bound row.
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteOperation").Hidden = True

        ' The description is the only column given an explicit width.
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteDescription").Header.Caption = "Description"
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteDescription").Width = 250

        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteRate").Header.Caption = "Rate"
        ' "c" is the .NET currency format string, so the rate shows with the current culture's
        ' currency symbol.
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteRate").Format = "c"
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteRate").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ' With a zero default, a newly added row starts with 0 in this cell rather than DBNull.
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteRate").DefaultCellValue = 0

        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteUnit").Header.Caption = "Unit"
        ' "d" is the .NET whole-number format string; it is used for Unit and Ext, while the money
        ' columns use "c".
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteUnit").Format = "d"
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteUnit").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteUnit").DefaultCellValue = 0

        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteExt").Header.Caption = "Ext"
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteExt").Format = "d"
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteExt").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteExt").DefaultCellValue = 0

        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteExtValue").Header.Caption = "Ext Value"
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteExtValue").Format = "c"
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteExtValue").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteExtValue").DefaultCellValue = 0
        ' Ext Value is read-only because the edit handlers below derive it from unit × rate × ext
        ' / 100 rather than taking it from the user.
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteExtValue").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        ' Subbie and ERW get no Format, so unlike Labour they display without a currency symbol.
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteSubbie").Header.Caption = "Subbie"
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteSubbie").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteSubbie").DefaultCellValue = 0

        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteERW").Header.Caption = "ERW"
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteERW").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteERW").DefaultCellValue = 0

        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteLabour").Header.Caption = "Labour"
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteLabour").Format = "c"
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteLabour").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteLabour").DefaultCellValue = 0

        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteTotal").Header.Caption = "Total"
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteTotal").Format = "c"
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteTotal").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteTotal").DefaultCellValue = 0
        ' Total is read-only because the edit handlers compute it as rate × unit.
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteTotal").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteSectionID").Header.Caption = "Section"
        ' Binding cmbSections as the value list makes this cell a section dropdown; new rows
        ' default to the form's lngSection value.
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteSectionID").ValueList = Me.cmbSections
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteSectionID").DefaultCellValue = Me.lngSection

        ' QuoteGroup is hidden like the other bookkeeping columns; on insert the handlers below
        ' take the group value from GetGroupAndOrder, not from this cell.
        Me.dgShopFabrication.DisplayLayout.Bands(0).Columns("QuoteGroup").Hidden = True
    End Sub
#End Region ' Shop Fabrication

#Region "Site Fabrication"

    ''' <summary>
    ''' Saves a site fabrication row after any of its cells changes. Every call rereads all cells
    ''' and recomputes both derived values, so the order in which the user fills the cells does not
    ''' affect the result.
    ''' </summary>
    Private Sub dgSiteFabrication_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgSiteFabrication.AfterCellUpdate
        Dim dblQty As Double
        Dim dblExtMult As Double
        Dim dblValue As Double
        Dim dblExtValue As Double
        Dim curSubbie As Double
        Dim curERW As Double
        Dim curLabour As Double
        Dim lngQuoteID As Long
        Dim strDescr As String
        Dim strOper As String

        ' group and order are filled only on the insert path, by GetGroupAndOrder; the update path
        ' never uses them.
        Dim group As Double
        Dim order As Double
        Dim sectionID As Long

        Dim TotalValue As Double

        'Init defaults to nothing
        dblQty = 0
        dblExtMult = 0
        dblValue = 0
        dblExtValue = 0
        curSubbie = 0
        curERW = 0
        curLabour = 0
        strDescr = ""
        ' strOper is never read from the row, so inserts always pass an empty operation.
        strOper = ""
        lngQuoteID = 0

        Try
            ' A DBNull QuoteID marks a row that has not yet been saved. The insert path is taken
            ' only while the ID stays DBNull, so the row must gain an ID before later edits will
            ' update it instead of inserting again.
            If Not (e.Cell.Row.Cells("QuoteID").Value Is System.DBNull.Value) Then
                'its an existing row - update it
                lngQuoteID = CType(e.Cell.Row.Cells("QuoteID").Value, Long)
                ' CType rejects DBNull, so a description or numeric cell that is still empty
                ' throws here; the catch below reports it and nothing is saved.
                strDescr = CType(e.Cell.Row.Cells("QuoteDescription").Value, String)
                ' The local names do not match the columns: QuoteRate goes into dblQty, QuoteUnit
                ' into dblExtMult and QuoteExt into dblValue.
                dblQty = CType(e.Cell.Row.Cells("QuoteRate").Value, Double)
                dblExtMult = CType(e.Cell.Row.Cells("QuoteUnit").Value, Double)
                dblValue = CType(e.Cell.Row.Cells("QuoteExt").Value, Double)
                curSubbie = CType(e.Cell.Row.Cells("QuoteSubbie").Value, Double)
                curERW = CType(e.Cell.Row.Cells("QuoteERW").Value, Double)
                curLabour = CType(e.Cell.Row.Cells("QuoteLabour").Value, Double)

                ' Example: a rate of 12.5 and a unit of 8 give a total of 100. Subbie, ERW and
                ' Labour are saved as entered and are not added into this total.
                TotalValue = dblQty * dblExtMult

                ' The Double is converted to Decimal by way of text in the current culture.
                ' Decimal.Parse's default style rejects exponent notation, so a result that CStr
                ' renders as, say, 1E-05 throws and ends in the catch.
                e.Cell.Row.Cells("QuoteTotal").Value = Decimal.Parse(CStr(TotalValue))
                ' Ext acts as a percentage: with unit 8, rate 12.5 and ext 15, Ext Value = 8 ×
                ' 12.5 × 0.15 = 15. An ext of 0 makes Ext Value 0.
                dblExtValue = dblExtMult * dblQty * (dblValue / 100)
                e.Cell.Row.Cells("QuoteExtValue").Value = Decimal.Parse(CStr(dblExtValue))
                ' The section comes from the Section dropdown cell, which defaults to lngSection.
                sectionID = CType(e.Cell.Row.Cells("QuoteSectionID").Value, Long)

                ' The update passes Nothing for the operation and writes the same total and ext
                ' value that were just put into the grid cells.
                clsDatabaseFunctions.QuotesUpdate(lngQuoteID, strDescr, Nothing, dblQty, dblExtMult, dblValue, dblExtValue, curSubbie, curERW, curLabour, TotalValue, sectionID)
            Else
                '==================================================================
                'Insert Statement
                '==================================================================
                'Set the group and order fields from the Maximum Group Field in the Qry Row
                Call GetGroupAndOrder(dg.Site, group, order)

                strDescr = CType(e.Cell.Row.Cells("QuoteDescription").Value, String)
                dblQty = CType(e.Cell.Row.Cells("QuoteRate").Value, Double)
                dblExtMult = CType(e.Cell.Row.Cells("QuoteUnit").Value, Double)
                dblValue = CType(e.Cell.Row.Cells("QuoteExt").Value, Double)
                curSubbie = CType(e.Cell.Row.Cells("QuoteSubbie").Value, Double)
                curERW = CType(e.Cell.Row.Cells("QuoteERW").Value, Double)
                curLabour = CType(e.Cell.Row.Cells("QuoteLabour").Value, Double)
                ' Ext Value is recalculated as on update.
                dblExtValue = dblExtMult * dblQty * (dblValue / 100)
                sectionID = CType(e.Cell.Row.Cells("QuoteSectionID").Value, Long)

                ' The insert passes the total inline as rate × unit, the same product as
                ' TotalValue on the update path (TotalValue itself stays 0 here). This branch
                ' writes no derived cells itself. The row is tied to
                ' ApplicationVariables.gJobSectionID as well as to the section chosen in the row.
                clsDatabaseFunctions.QuotesInsert(strDescr, strOper, dblQty, dblExtMult, dblValue, dblExtValue, _
                    curSubbie, curERW, curLabour, group, order, sectionID, ApplicationVariables.gJobSectionID, dblQty * dblExtMult)

                'Repopulate the DataGrid with latest Changes
                Call PopulateDG(dg.Site)
            End If
        Catch ex As Exception
            ' An exception raised before the database call leaves nothing saved. Either way the
            ' grid keeps the user's edit.
            System.Windows.Forms.MessageBox.Show(ex.Message, "Site Fabrication", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Same column layout as dgShopFabrication_InitializeLayout, applied to the site fabrication
    ''' grid.
    ''' </summary>
    Private Sub dgSiteFabrication_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgSiteFabrication.InitializeLayout
        Me.dgSiteFabrication.DisplayLayout.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)

        '================================================================================================
        '   This part lays out all the columns in the data grid so that the info looks neater
        '================================================================================================

        'this makes the ID Column invisible
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteID").Hidden = True

        'Remove unwanted columns that are not required to be seen by the users
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteOrder").Hidden = True
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteOperation").Hidden = True

        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteDescription").Header.Caption = "Description"
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteDescription").Width = 250

        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteRate").Header.Caption = "Rate"
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteRate").Format = "c"
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteRate").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ' Because the numeric columns here default to 0, a fresh site row gets past the Double
        ' casts in dgSiteFabrication_AfterCellUpdate without meeting DBNull.
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteRate").DefaultCellValue = 0

        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteUnit").Header.Caption = "Unit"
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteUnit").Format = "d"
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteUnit").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteUnit").DefaultCellValue = 0

        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteExt").Header.Caption = "Ext"
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteExt").Format = "d"
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteExt").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteExt").DefaultCellValue = 0

        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteExtValue").Header.Caption = "Ext Value"
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteExtValue").Format = "c"
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteExtValue").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteExtValue").DefaultCellValue = 0
        ' Read-only because dgSiteFabrication_AfterCellUpdate overwrites this cell with unit ×
        ' rate × ext / 100 on each saved edit.
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteExtValue").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteSubbie").Header.Caption = "Subbie"
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteSubbie").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteSubbie").DefaultCellValue = 0

        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteERW").Header.Caption = "ERW"
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteERW").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteERW").DefaultCellValue = 0

        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteLabour").Header.Caption = "Labour"
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteLabour").Format = "c"
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteLabour").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteLabour").DefaultCellValue = 0

        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteTotal").Header.Caption = "Total"
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteTotal").Format = "c"
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteTotal").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteTotal").DefaultCellValue = 0
        ' Read-only because dgSiteFabrication_AfterCellUpdate writes rate × unit into this cell.
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteTotal").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteSectionID").Header.Caption = "Section"
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteSectionID").ValueList = Me.cmbSections
        ' The handler casts this cell to Long, so the lngSection default keeps a new row's section
        ' cell from being DBNull.
        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteSectionID").DefaultCellValue = Me.lngSection

        Me.dgSiteFabrication.DisplayLayout.Bands(0).Columns("QuoteGroup").Hidden = True
    End Sub
#End Region


#Region "Mobilisation"
    ''' <summary>
    ''' Saves a mobilisation row after any cell changes. The flow matches
    ''' dgSiteFabrication_AfterCellUpdate step for step; only the dg.Mobilisation argument and the
    ''' message title differ.
    ''' </summary>
    Private Sub dgMobilisation_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgMobilisation.AfterCellUpdate
        Dim dblQty As Double
        Dim dblExtMult As Double
        Dim dblValue As Double
        Dim dblExtValue As Double
        Dim curSubbie As Double
        Dim curERW As Double
        Dim curLabour As Double
        Dim lngQuoteID As Long
        Dim strDescr As String
        Dim strOper As String

        Dim group As Double
        Dim order As Double
        Dim sectionID As Long

        Dim TotalValue As Double

        'Init defaults to nothing
        dblQty = 0
        dblExtMult = 0
        dblValue = 0
        dblExtValue = 0
        curSubbie = 0
        curERW = 0
        curLabour = 0
        strDescr = ""
        strOper = ""
        lngQuoteID = 0

        Try
            ' A DBNull QuoteID selects the insert path below; any other value updates the existing
            ' database row.
            If Not (e.Cell.Row.Cells("QuoteID").Value Is System.DBNull.Value) Then
                'its an existing row - update it
                lngQuoteID = CType(e.Cell.Row.Cells("QuoteID").Value, Long)
                strDescr = CType(e.Cell.Row.Cells("QuoteDescription").Value, String)
                ' As in the site handler, QuoteRate is read into dblQty, QuoteUnit into dblExtMult
                ' and QuoteExt into dblValue.
                dblQty = CType(e.Cell.Row.Cells("QuoteRate").Value, Double)
                dblExtMult = CType(e.Cell.Row.Cells("QuoteUnit").Value, Double)
                dblValue = CType(e.Cell.Row.Cells("QuoteExt").Value, Double)
                curSubbie = CType(e.Cell.Row.Cells("QuoteSubbie").Value, Double)
                curERW = CType(e.Cell.Row.Cells("QuoteERW").Value, Double)
                curLabour = CType(e.Cell.Row.Cells("QuoteLabour").Value, Double)

                ' Example: a rate of 40 and a unit of 3 give a total of 120.
                TotalValue = dblQty * dblExtMult

                e.Cell.Row.Cells("QuoteTotal").Value = Decimal.Parse(CStr(TotalValue))
                ' With unit 3, rate 40 and ext 10, Ext Value = 3 × 40 × 0.10 = 12.
                dblExtValue = dblExtMult * dblQty * (dblValue / 100)
                e.Cell.Row.Cells("QuoteExtValue").Value = Decimal.Parse(CStr(dblExtValue))
                sectionID = CType(e.Cell.Row.Cells("QuoteSectionID").Value, Long)

                ' The operation is passed as Nothing, and the recomputed total and ext value go to
                ' the database together with the figures as entered.
                clsDatabaseFunctions.QuotesUpdate(lngQuoteID, strDescr, Nothing, dblQty, dblExtMult, dblValue, dblExtValue, curSubbie, curERW, curLabour, TotalValue, sectionID)
            Else
                '==================================================================
                'Insert Statement
                '==================================================================
                'Set the group and order fields from the Maximum Group Field in the Qry Row
                Call GetGroupAndOrder(dg.Mobilisation, group, order)

                strDescr = CType(e.Cell.Row.Cells("QuoteDescription").Value, String)
                dblQty = CType(e.Cell.Row.Cells("QuoteRate").Value, Double)
                dblExtMult = CType(e.Cell.Row.Cells("QuoteUnit").Value, Double)
                dblValue = CType(e.Cell.Row.Cells("QuoteExt").Value, Double)
                curSubbie = CType(e.Cell.Row.Cells("QuoteSubbie").Value, Double)
                curERW = CType(e.Cell.Row.Cells("QuoteERW").Value, Double)
                curLabour = CType(e.Cell.Row.Cells("QuoteLabour").Value, Double)
                ' Recalculated as on update.
                dblExtValue = dblExtMult * dblQty * (dblValue / 100)
                sectionID = CType(e.Cell.Row.Cells("QuoteSectionID").Value, Long)

                ' The insert uses the group and order obtained for dg.Mobilisation and passes the
                ' total inline as rate × unit. After the insert, PopulateDG reloads this grid.
                clsDatabaseFunctions.QuotesInsert(strDescr, strOper, dblQty, dblExtMult, dblValue, dblExtValue, _
                    curSubbie, curERW, curLabour, group, order, sectionID, ApplicationVariables.gJobSectionID, dblQty * dblExtMult)

                'Repopulate the DataGrid with latest Changes
                Call PopulateDG(dg.Mobilisation)
            End If
        Catch ex As Exception
            ' Casting failures, parse failures and database errors all land here and are shown
            ' under the Mobilisation title.
            System.Windows.Forms.MessageBox.Show(ex.Message, "Mobilisation", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)

        Finally

        End Try
    End Sub

#End Region ' Mobilisation def'n

End Class
