''' <summary>
''' Shows one part's stock rows in a grid with a tick column and returns the ticked stock IDs
''' through a global. Load clears that global, fetches the stock dataset and binds its filtered
''' default view. InitializeLayout then hides the ID and level columns, renames headers and adds an
''' unbound Boolean Select column. The Select item reads those ticks back row by row. gPartID must
''' be set before the form loads, and gsInvnetoryIDs is read after it closes.
''' </summary>
Public Class frmInventorySelect

    ' Lists the stock rows of gPartID to tick; Select hands the ticked InventoryIDs back in
    ' gsInvnetoryIDs joined by "::", e.g. "3::7", and anything else leaves it empty.
    Private Sub frmInventorySelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        gsInvnetoryIDs = ""
        Dim ds As DataSet = clsDatabaseFunctions.InventoryGetDataset(gPartID, 0, "", "")
        ' The stock query lists every part in stock, so only the chosen part's rows are shown.
        ds.Tables(0).DefaultView.RowFilter = "PartID = " & gPartID
        ' Binding the view rather than the table is what makes the row filter apply to the grid.
        dg.DataSource = ds.Tables(0).DefaultView
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        ' Hidden columns stay in each row, so Select can still read InventoryID from a row the
        ' user never sees it on.
        dg.DisplayLayout.Bands(0).Columns("InventoryID").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("PartCategoryID").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("PartID").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("PartNumber").Header.Caption = "Number"
        dg.DisplayLayout.Bands(0).Columns("PartDescription").Header.Caption = "Description"
        dg.DisplayLayout.Bands(0).Columns("InventoryQuantityOnHand").Header.Caption = "On Hand"
        dg.DisplayLayout.Bands(0).Columns("InventoryMinimumLevel").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("InventoryMaximumLevel").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("InventoryHeatNo").Header.Caption = "Heat No."
        dg.DisplayLayout.Bands(0).Columns("InventoryBatchNo").Header.Caption = "Batch No."
        ' The Select column is not part of the dataset; its ticks live only in the grid.
        dg.DisplayLayout.Bands(0).Columns.Add("CheckBoxColumn", "Select")
        dg.DisplayLayout.Bands(0).Columns("CheckBoxColumn").DataType = GetType(Boolean)
        dg.DisplayLayout.Bands(0).Columns("CheckBoxColumn").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Select Case e.Item.Text
            Case "Select"
                Dim strIDs As String = ""
                For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In dg.Rows
                    ' The separator goes in only before the second and later IDs: ticks on
                    ' InventoryIDs 3 and 7 build "" then "3" then "3::7".
                    If CBool(row.Cells("CheckBoxColumn").Value) Then strIDs &= IIf(strIDs = "", "", "::") & row.Cells("InventoryID").Value
                Next
                ' Assigned even when nothing is ticked, which gives the same empty string as Exit.
                gsInvnetoryIDs = strIDs
                Me.Close()
            Case "Exit"
                Me.Close()
        End Select
    End Sub

End Class
