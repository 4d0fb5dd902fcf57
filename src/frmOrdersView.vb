''' <summary>
''' Shows orders in a two-level Infragistics grid. Populatedg builds an "Orders" table from a search
''' on order number, description and the complete checkbox. It then builds a "Details" table of each
''' order's parts, links the two by OrderID and binds the DataSet to dg. dg_InitializeLayout hides
''' and sizes columns by position, so it relies on the column order set in the two Make functions.
''' Explorer bar clicks set the shared gOrderID, open a modal dialog, then reset gOrderID to 0 and
''' reload the grid.
''' </summary>
Public Class frmOrdersView
    Private Function MakeOrderItemsDataTable(ByVal dt As System.Data.DataTable, ByVal lngOrderID As Long) As System.Data.DataTable
        Dim workTable As New DataTable("Details")
        Dim column As DataColumn

        ' Create OrderID column.
        column = New DataColumn("OrderID", GetType(System.Int32))
        workTable.Columns.Add(column)

        ' Create DetailID column.
        column = New DataColumn("DetailID", GetType(System.Int32))
        workTable.Columns.Add(column)

        ' In VB the bound 1 is the upper index, so this array holds two columns.
        Dim pk(1) As DataColumn
        pk(0) = workTable.Columns("OrderID")
        pk(1) = workTable.Columns("DetailID")
        ' OrderID and DetailID together are the key, so a repeated part ID within one order makes
        ' Rows.Add throw. The Catch then passes the error on to the caller.
        workTable.PrimaryKey = pk

        column = New DataColumn("Part Number", GetType(System.String))
        workTable.Columns.Add(column)

        column = New DataColumn("Quantity", GetType(System.Double))
        workTable.Columns.Add(column)

        Try
            'populate datatable
            Dim row As DataRow
            Dim ds As DataSet
            Dim i As Integer = 0
            For Each row In dt.Rows
                ' Runs one parts query for each order row in dt, always passing 0 as the second
                ' argument, so a search that returns N orders costs N+1 queries in all.
                ds = clsDatabaseFunctions.OrderPartsGetDataset(CLng(row("OrderID")), 0)
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    ' Create a new row.
                    Dim dr As DataRow = workTable.NewRow
                    dr("OrderID") = row("OrderID")
                    ' DetailID takes the value of OrderPartID.
                    dr("DetailID") = ds.Tables(0).Rows(i)("OrderPartID")
                    dr("Part Number") = ds.Tables(0).Rows(i)("PartNumber")
                    dr("Quantity") = ds.Tables(0).Rows(i)("OrderPartQuantity")
                    workTable.Rows.Add(dr)
                Next
                ds.Clear()
            Next
        Catch ex As Exception
            ' A bare Throw rethrows with the stack trace kept, and Populatedg's MsgBox then shows
            ' the message.
            Throw
        End Try

        Return workTable
    End Function
    Private Function MakeOrdersDataTable(ByVal strNumber As String, ByVal strDescription As String) As System.Data.DataTable
        Dim workTable As New DataTable("Orders")

        Try
            Dim ds As DataSet
            ' The query runs before any column exists. If it throws, the error passes to Populatedg,
            ' which reports it, and the grid keeps its previous data.
            ds = clsDatabaseFunctions.OrdersGetDataset(strNumber, strDescription, chkComplete.Checked)

            Dim column As DataColumn
            ' create OrderID column. AKA Primary Key to OrderParts Table
            column = New DataColumn("OrderID", GetType(System.Int32))
            workTable.Columns.Add(column)

            ' The bound 0 gives a one-column key, so two orders with the same OrderID make
            ' Rows.Add throw.
            Dim pk(0) As DataColumn
            pk(0) = workTable.Columns("OrderID")
            workTable.PrimaryKey = pk

            column = New DataColumn("OrderNumber", GetType(System.String))
            workTable.Columns.Add(column)

            column = New DataColumn("OrderDescription", GetType(System.String))
            workTable.Columns.Add(column)

            'populate datatable
            Dim i As Integer
            For i = 0 To ds.Tables(0).Rows.Count - 1
                ' Create a new row.
                Dim dr As DataRow = workTable.NewRow
                dr("OrderID") = ds.Tables(0).Rows(i)("OrderID")
                dr("OrderNumber") = ds.Tables(0).Rows(i)("OrderNumber")
                dr("OrderDescription") = ds.Tables(0).Rows(i)("OrderDescription")
                workTable.Rows.Add(dr)
            Next
        Catch ex As Exception
            Throw
        End Try

        Return workTable
    End Function
    Private Sub dg_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = 11
        ' Expands the first order's child rows only when the search returned at least one order.
        If dg.Rows.Count > 0 Then dg.Rows(0).ExpandAll()
        ' Positions follow the order of the Add calls. Band 0 is OrderID, number, description;
        ' band 1 is OrderID, DetailID, part number, quantity. Reordering columns there would hide
        ' or resize the wrong ones.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Order Number"
        dg.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Order Description"
        dg.DisplayLayout.Bands(1).Columns(0).Hidden = True
        dg.DisplayLayout.Bands(1).Columns(1).Hidden = True

        dg.DisplayLayout.Bands(1).Columns(2).Width = 300
        dg.DisplayLayout.Bands(1).Columns(3).Width = 100

        dg.DisplayLayout.Bands(1).Columns(3).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
    End Sub
    Private Sub Populatedg(ByVal lngOrderID As Long, ByVal strNumber As String, ByVal strDescription As String)
        Dim ds As New DataSet()

        Try
            ds.Tables.Add(MakeOrdersDataTable(strNumber, strDescription))
            ' Details is built from the Orders table just added, so every child OrderID has a
            ' parent row.
            ds.Tables.Add(MakeOrderItemsDataTable(ds.Tables("Orders"), lngOrderID))

            ' Create a DataRelation, and add it to the DataSet.
            Dim dr As New DataRelation("relOrders", ds.Tables("Orders").Columns("OrderID"), ds.Tables("Details").Columns("OrderID"))
            ds.Relations.Add(dr)

            ' This is reached only if both tables and the relation succeed; otherwise the grid
            ' keeps its previous source.
            dg.DataSource = ds
            dg.DataBind()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub frmOrdersView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' gOrderID is a shared value that the dialogs opened from the explorer bar read. On load
        ' it is set to 1 before the first fill.
        gOrderID = 1
        Populatedg(gOrderID, txtOrderNumber.Text, txtDescription.Text)
    End Sub
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim frm As System.Windows.Forms.Form
        Dim varResult As Object

        ' "Add Order" leaves this at 0, while the other items set it to the selected row's
        ' OrderID.
        gOrderID = 0

        ' An item with any other text leaves frm Nothing, so no dialog opens, but the grid still
        ' reloads below.
        Select Case e.Item.Text
            Case "Add Order"
                frm = New frmOrderEdit()
            Case "Edit Order"
                If dg.ActiveRow Is Nothing Then Exit Sub
                ' The active row may be a Details row. That band also has an OrderID column, so
                ' its parent order's ID is used.
                varResult = dg.ActiveRow.Cells.Item("OrderID").Value
                gOrderID = CLng(varResult)
                frm = New frmOrderEdit()
            Case "Receive Order"
                If dg.ActiveRow Is Nothing Then Exit Sub
                varResult = dg.ActiveRow.Cells.Item("OrderID").Value
                gOrderID = CLng(varResult)
                frm = New frmReceiveOrder()
            Case "Print Order"
                If dg.ActiveRow Is Nothing Then Exit Sub
                varResult = dg.ActiveRow.Cells.Item("OrderID").Value
                gOrderID = CLng(varResult)
                ' Only a positive ID opens the report viewer, with the report path relative to the
                ' application.
                If gOrderID > 0 Then
                    gRptFileName = "\Reports\rptOrderReport.rpt"
                    frm = New frmReportViewer()
                End If
        End Select

        If frm IsNot Nothing Then
            frm.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
            frm.Dispose()
        End If

        ' Reloads after the dialog closes so changes made there show. gOrderID is back to 0 for
        ' the next use.
        gOrderID = 0
        Populatedg(gOrderID, txtOrderNumber.Text, txtDescription.Text)
    End Sub
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' Reuses the current gOrderID: 1 after load, and 0 after any explorer bar click.
        Populatedg(gOrderID, txtOrderNumber.Text, txtDescription.Text)
    End Sub
End Class
