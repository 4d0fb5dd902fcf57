' Handles the record navigation buttons and the explorer bar menu on the administration form. Each
' navigation handler reads the caption of the selected tab, moves the grid for that tab, then
' calls DataGridRowCount with the same caption. The move is one row back, one row forward, or to
' the last cell. The tab captions must match the Case strings exactly, since a tab with any other
' caption falls through and nothing moves. Any exception in these handlers is caught and dropped,
' so the user sees no message. The explorer bar handler picks between Export and closing the form
' by the clicked item's text.
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports SteelManufacturingSystemBusinessFramework
Imports DeKlarit.Practices.CompositeUI.Win


Partial Public Class frmAdministration
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves the active row of the current tab's grid back by one. The caption used to pick the
    ''' grid is also passed on to DataGridRowCount.
    ''' </summary>
    Private Sub btnPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevious.Click

        Try
            Dim blnSuccess As Boolean
            ' Reading Text on a missing selected tab throws, and the Catch below takes it, so the
            ' click then does nothing.
            Select Case tbTabControls.SelectedTab.Text
                Case "Work Hours Summary"
                    ' The move runs before DataGridRowCount, so that call sees the grid after the
                    ' active row has changed. On the first row, PrevRow has no earlier row to go
                    ' to.
                    blnSuccess = dgWorkHoursSummary.PerformAction(UltraGridAction.PrevRow)
                    DataGridRowCount("Work Hours Summary")
                Case "Variation Summary"
                    blnSuccess = dgVariationSummary.PerformAction(UltraGridAction.PrevRow)
                    DataGridRowCount("Variation Summary")
                Case "Hydro Summary"
                    blnSuccess = dgHydroSummary.PerformAction(UltraGridAction.PrevRow)
                    DataGridRowCount("Hydro Summary")
                Case "Work Hours"
                    blnSuccess = dgWorkHours.PerformAction(UltraGridAction.PrevRow)
                    DataGridRowCount("Work Hours")
                Case "Variations"
                    blnSuccess = dgVariations.PerformAction(UltraGridAction.PrevRow)
                    DataGridRowCount("Variations")
                Case "Variation Materials"
                    blnSuccess = dgVariationMaterials.PerformAction(UltraGridAction.PrevRow)
                    DataGridRowCount("Variation Materials")
                Case "Hydro Hours"
                    blnSuccess = dgHydroHours.PerformAction(UltraGridAction.PrevRow)
                    DataGridRowCount("Hydro Hours")
                Case "Client Supply"
                    blnSuccess = dgClientSupply.PerformAction(UltraGridAction.PrevRow)
                    DataGridRowCount("Client Supply")
            End Select
        Catch exp As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same dispatch as btnPrevious_Click, but it moves one row forward with NextRow. On the last
    ''' row there is no further row to go to.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        Try
            Dim blnSuccess As Boolean
            Select Case tbTabControls.SelectedTab.Text
                Case "Work Hours Summary"
                    blnSuccess = dgWorkHoursSummary.PerformAction(UltraGridAction.NextRow)
                    DataGridRowCount("Work Hours Summary")
                Case "Variation Summary"
                    blnSuccess = dgVariationSummary.PerformAction(UltraGridAction.NextRow)
                    DataGridRowCount("Variation Summary")
                Case "Hydro Summary"
                    blnSuccess = dgHydroSummary.PerformAction(UltraGridAction.NextRow)
                    DataGridRowCount("Hydro Summary")
                Case "Work Hours"
                    blnSuccess = dgWorkHours.PerformAction(UltraGridAction.NextRow)
                    DataGridRowCount("Work Hours")
                Case "Variations"
                    blnSuccess = dgVariations.PerformAction(UltraGridAction.NextRow)
                    DataGridRowCount("Variations")
                Case "Variation Materials"
                    blnSuccess = dgVariationMaterials.PerformAction(UltraGridAction.NextRow)
                    DataGridRowCount("Variation Materials")
                Case "Hydro Hours"
                    blnSuccess = dgHydroHours.PerformAction(UltraGridAction.NextRow)
                    DataGridRowCount("Hydro Hours")
                Case "Client Supply"
                    blnSuccess = dgClientSupply.PerformAction(UltraGridAction.NextRow)
                    DataGridRowCount("Client Supply")
            End Select
        Catch exp As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Jumps to the end of the current tab's grid. It uses LastCellInGrid rather than a row action,
    ''' so the active cell ends up in the last row's final cell.
    ''' </summary>
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click

        Try
            Dim blnSuccess As Boolean
            Select Case tbTabControls.SelectedTab.Text
                Case "Work Hours Summary"
                    ' With eight tabs handled, adding a new grid tab means adding a matching Case
                    ' here and in the previous and next handlers.
                    blnSuccess = dgWorkHoursSummary.PerformAction(UltraGridAction.LastCellInGrid)
                    DataGridRowCount("Work Hours Summary")
                Case "Variation Summary"
                    blnSuccess = dgVariationSummary.PerformAction(UltraGridAction.LastCellInGrid)
                    DataGridRowCount("Variation Summary")
                Case "Hydro Summary"
                    blnSuccess = dgHydroSummary.PerformAction(UltraGridAction.LastCellInGrid)
                    DataGridRowCount("Hydro Summary")
                Case "Work Hours"
                    blnSuccess = dgWorkHours.PerformAction(UltraGridAction.LastCellInGrid)
                    DataGridRowCount("Work Hours")
                Case "Variations"
                    blnSuccess = dgVariations.PerformAction(UltraGridAction.LastCellInGrid)
                    DataGridRowCount("Variations")
                Case "Variation Materials"
                    blnSuccess = dgVariationMaterials.PerformAction(UltraGridAction.LastCellInGrid)
                    DataGridRowCount("Variation Materials")
                Case "Hydro Hours"
                    blnSuccess = dgHydroHours.PerformAction(UltraGridAction.LastCellInGrid)
                    DataGridRowCount("Hydro Hours")
                Case "Client Supply"
                    blnSuccess = dgClientSupply.PerformAction(UltraGridAction.LastCellInGrid)
                    DataGridRowCount("Client Supply")
            End Select
        Catch exp As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The menu is matched on the item's display text, so renaming an item in the designer breaks
    ''' its action here.
    ''' </summary>
    Private Sub UltraExplorerBar2_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar2.ItemClick


        Try
            Select Case e.Item.Text
                Case "Export Excel"
                    ' Export runs in this Try, so an exception thrown during the export is
                    ' swallowed too.
                    Export()
                Case "Exit"
                    Me.Close()
                ' Items other than "Export Excel" and "Exit" are ignored.
                Case Else

            End Select
        Catch exp As Exception
        End Try

    End Sub
End Class
