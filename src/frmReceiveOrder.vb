''' <summary>
''' Receives the lines of order gOrderID into stock: each ticked line's outstanding quantity becomes a new
''' inventory row, and the line is marked as received in full.
''' </summary>
Public Class frmReceiveOrder

    Private Sub PopulateDG()
        dg.DataSource = clsDatabaseFunctions.OrderPartsGetDataset(gOrderID, 0)
        dg.DataBind()
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        ' The key and back-order columns are only hidden; Receive still reads PartID and
        ' OrderPartID from these cells.
        For Each strKey As String In New String() {"OrderPartID", "OrderID", "PartID", "OrderPartBackOrderQuantity"}
            dg.DisplayLayout.Bands(0).Columns(strKey).Hidden = True
        Next
        dg.DisplayLayout.Bands(0).Columns("PartNumber").Header.Caption = "Part Number"
        dg.DisplayLayout.Bands(0).Columns("PartDescription").Header.Caption = "Description"
        dg.DisplayLayout.Bands(0).Columns("OrderPartQuantity").Header.Caption = "Quantity"
        dg.DisplayLayout.Bands(0).Columns("OrderPartReceiveQuantity").Header.Caption = "Received"
        ' Any error while adding the Receive column is ignored, and the rest of the layout stands.
        Try
            dg.DisplayLayout.Bands(0).Columns.Add("CheckBoxColumn", "Receive")
            dg.DisplayLayout.Bands(0).Columns("CheckBoxColumn").DataType = GetType(Boolean)
            dg.DisplayLayout.Bands(0).Columns("CheckBoxColumn").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmReceiveOrder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateDG()
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Select Case e.Item.Text
            Case "Receive"
                For Each row In dg.Rows
                    Dim intQty As Integer = CInt(row.Cells("OrderPartQuantity").Value)
                    ' Outstanding is ordered less already received: 10 ordered with 4 received
                    ' gives 6 to put into stock.
                    Dim intOutstanding As Integer = intQty - CInt(row.Cells("OrderPartReceiveQuantity").Value)
                    ' A ticked line with nothing outstanding (0) or more received than ordered
                    ' (negative) is skipped, so pressing Receive again does not stock the same
                    ' line twice.
                    If row.Cells("CheckBoxColumn").Value = True AndAlso intOutstanding > 0 Then
                        ' The new stock row carries only the part and the outstanding count; every
                        ' other argument is zero, False or an empty string.
                        clsDatabaseFunctions.InventoryInsert(CLng(row.Cells("PartID").Value), intOutstanding, 0, False, 0, 0, 0, "", "", "")
                        ' The line's received quantity is set to the full ordered quantity, which
                        ' is what makes its outstanding count 0 on the next pass.
                        clsDatabaseFunctions.OrderPartsUpdate(CLng(row.Cells("OrderPartID").Value), intQty, True, intQty, 0)
                    End If
                Next
                ' The form closes once every row has been looked at; no grid refresh happens
                ' first.
                Me.Close()
            Case "Exit"
                Me.Close()
        End Select
    End Sub
End Class
