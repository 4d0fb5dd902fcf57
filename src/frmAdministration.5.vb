' Runs the job administration screen's two grids: a variation summary that nests detail rows under
' numbered variations, and a grid of parts ordered for the current job. Cell edits recompute the
' derived money columns within the same row. Row commits are written to the database through
' clsDatabaseFunctions, and failures are shown in a message box. Part deletion runs in two steps
' that share lstDeletedPartIDs: BeforeRowsDeleted either vetoes the deletion or records the IDs,
' and AfterRowsDeleted then deletes those IDs. A confirmed "received" tick also adds stock through
' InventoryInsert, and InitializeRow then locks the row's cells.
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmAdministration
    Inherits System.Windows.Forms.Form

#Region "Member Variables"
    ''' <summary>
    ''' Hand-off between the two deletion events. BeforeRowsDeleted clears this list and fills it,
    ''' and AfterRowsDeleted consumes it and clears it again. Only IDs of rows that already have a
    ''' database ID are stored.
    ''' </summary>
    Private lstDeletedPartIDs As New List(Of Long)
#End Region

#Region "Methods"
    ''' <summary>
    ''' Builds the parent "Variations" table with one row per variation number. The count comes from
    ''' VariationGetNextVariation, so a value of 3 gives rows 1, 2 and 3 captioned "Variation 1" to
    ''' "Variation 3". A count of 0 or less gives an empty table. If anything throws, the table is
    ''' returned with whatever columns and rows were added before the failure.
    ''' </summary>
    Private Function MakeCustomersDataTable(ByVal lngJobID As Long) As DataTable
        Dim intCounter As Integer
        Dim tblVariations As New DataTable("Variations")
        Dim Column As DataColumn
        Try
            'declare table and columns in this sub routine
            intCounter = clsDatabaseFunctions.VariationGetNextVariation(lngJobID)
            '******************************************************
            Column = New DataColumn("VariationID", GetType(System.Int32))
            tblVariations.Columns.Add(Column)
            ' VariationID is made the primary key because PopulateVariationSummary relates the
            ' detail rows to this column.
            Dim arrPks(0) As DataColumn
            arrPks(0) = Column
            tblVariations.PrimaryKey = arrPks
            '******************************************************
            Column = New DataColumn("VariationNumber", GetType(System.String))
            tblVariations.Columns.Add(Column)
            '******************************************************

            For intID As Integer = 1 To intCounter
                Dim CustomersRow As DataRow = tblVariations.NewRow()
                CustomersRow("VariationID") = intID
                CustomersRow("VariationNumber") = "Variation " & intID
                tblVariations.Rows.Add(CustomersRow)
            Next
        Catch ex As Exception
        End Try
        Return tblVariations
    End Function
    ''' <summary>
    ''' Assembles a two-table DataSet, relates the tables and binds it, so the grid shows each
    ''' variation as band 0 with its details as band 1. The second table must be named "Details" and
    ''' have a VariationID column, or the relation lookup throws. Because the DataSource is assigned
    ''' last, any failure before that point leaves the grid showing its previous data.
    ''' </summary>
    Private Sub PopulateVariationSummary(ByVal lngJobID As Long)
        Dim dsVariationSummary As New DataSet
        Try
            dsVariationSummary.Tables.Add(MakeCustomersDataTable(lngJobID))
            ' The Variations table is passed in after it has been added to the set, so the details
            ' can be built against the same variation rows.
            dsVariationSummary.Tables.Add(MakeOrdersDataTable(dsVariationSummary.Tables("Variations"), lngJobID))

            Dim relCustomersOrdersSummary As DataRelation = New DataRelation("relVariations", _
                                                                             dsVariationSummary.Tables("Variations").Columns( _
                                                                             "VariationID"), dsVariationSummary.Tables("Details").Columns("VariationID"))

            dsVariationSummary.Relations.Add(relCustomersOrdersSummary)

            dgVariationSummary.DataSource = dsVariationSummary
            dgVariationSummary.DataBind()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Recalculates a detail row after its standard rate (cell 3) or amount (cell 5) is edited,
    ''' saves the row and refreshes the job's running total. Example: rate 2, cost price 30, amount
    ''' 50 gives margin 20 in cell 6, cost amount 60 in cell 7 and total margin 40 in cell 8, all in
    ''' black. With amount 25 the margin is -5, and cells 6 and 8 turn red.
    ''' </summary>
    Private Sub dgVariationSummary_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgVariationSummary.AfterCellUpdate
        Dim dblStdRate, dblAmount, dblCostPrice, dblCostAmount, dblMargin, dblTotalMargin As Double
        Dim intVariationID As Integer

        Try
            ' The edited cell must itself be the active one. Writing cells 6 to 8 below raises
            ' this event again for those cells, which are not active, so this test stops the
            ' recursion.
            If e.Cell.IsActiveCell AndAlso (e.Cell.Row.Cells(3).IsActiveCell Or e.Cell.Row.Cells(5).IsActiveCell) Then

                dblStdRate = CDbl(e.Cell.Row.Cells(3).Value)
                dblCostPrice = CDbl(e.Cell.Row.Cells(4).Value)
                dblAmount = CDbl(e.Cell.Row.Cells(5).Value)
                ' The per-unit margin ignores the rate. Only the cost amount and total margin
                ' below are scaled by it.
                dblMargin = dblAmount - dblCostPrice
                intVariationID = CInt(e.Cell.Row.Cells(1).Value)

                If dblMargin < 0 Then
                    e.Cell.Row.Cells(6).Appearance.ForeColor = Color.Red
                    e.Cell.Row.Cells(8).Appearance.ForeColor = Color.Red
                Else
                    e.Cell.Row.Cells(6).Appearance.ForeColor = Color.Black
                    e.Cell.Row.Cells(8).Appearance.ForeColor = Color.Black
                End If

                dblTotalMargin = dblStdRate * dblMargin
                dblCostAmount = dblStdRate * dblCostPrice


                ' The values pass through a string and are parsed back, so they are formatted and
                ' read with the current culture.
                e.Cell.Row.Cells(6).Value = Double.Parse(CStr(dblAmount - dblCostPrice))
                e.Cell.Row.Cells(7).Value = Decimal.Parse(CStr(dblCostAmount))
                e.Cell.Row.Cells(8).Value = Decimal.Parse(CStr(dblTotalMargin))

                ' Cell 1 supplies both the first argument and intVariationID, so the same number
                ' is sent twice. A False result becomes an exception so that it reaches the
                ' message box below.
                If Not clsDatabaseFunctions.VariationSummaryUpdate(CLng(e.Cell.Row.Cells(1).Value), dblStdRate, _
                                                            dblCostPrice, dblAmount, dblMargin, dblCostAmount, dblTotalMargin, intVariationID, True) Then Throw New Exception("The database did not save the change.")
                ' The total is fetched for gJobID, the form-wide job, rather than taken from a
                ' parameter.
                lblTotalVariation.Text = "Total (ex gst) = " & _
                                         String.Format("{0:C}", clsDatabaseFunctions.VariationSummaryGetRunningTotal(gJobID))

            End If
        Catch ex As StackOverflowException
            MessageBox.Show(ex.Message)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub dgVariationSummary_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgVariationSummary.InitializeLayout
        ' Band 0 is the variation list and band 1 is its details, in the order built by
        ' PopulateVariationSummary.
        dgVariationSummary.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched


        ' Only the first variation is opened on load. The others stay collapsed until the user
        ' expands them.
        If dgVariationSummary.Rows.Count > 0 Then dgVariationSummary.Rows(0).ExpandAll()

        dgVariationSummary.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dgVariationSummary.DisplayLayout.Bands(0).Columns(1).CellActivation = Activation.NoEdit
        dgVariationSummary.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Variation Number"

        dgVariationSummary.DisplayLayout.Bands(1).Columns(0).Hidden = True
        dgVariationSummary.DisplayLayout.Bands(1).Columns(1).Hidden = True
        ' In the details band, only columns 3 and 5 stay editable. These are the two columns that
        ' AfterCellUpdate reacts to, while the computed columns 6 to 8 and the cost price in
        ' column 4 are read-only.
        dgVariationSummary.DisplayLayout.Bands(1).Columns(2).CellActivation = Activation.NoEdit

        dgVariationSummary.DisplayLayout.Bands(1).Columns(3).Format = "c"
        dgVariationSummary.DisplayLayout.Bands(1).Columns(3).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        dgVariationSummary.DisplayLayout.Bands(1).Columns(4).CellActivation = Activation.NoEdit
        dgVariationSummary.DisplayLayout.Bands(1).Columns(6).CellActivation = Activation.NoEdit

        dgVariationSummary.DisplayLayout.Bands(1).Columns(7).CellActivation = Activation.NoEdit
        dgVariationSummary.DisplayLayout.Bands(1).Columns(7).Format = "c"
        dgVariationSummary.DisplayLayout.Bands(1).Columns(7).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        dgVariationSummary.DisplayLayout.Bands(1).Columns(8).CellActivation = Activation.NoEdit
        dgVariationSummary.DisplayLayout.Bands(1).Columns(8).Format = "c"
        dgVariationSummary.DisplayLayout.Bands(1).Columns(8).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

    End Sub

    ''' <summary>
    ''' Colours negative margins red when rows load; AfterCellUpdate handles later edits. Band 0
    ''' rows have only two cells, so Cells(6) throws for them. That exception, and any other, is
    ''' swallowed, and the row keeps its default colour.
    ''' </summary>
    Private Sub dgVariationSummary_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles dgVariationSummary.InitializeRow
        Try
            If e.Row.Cells(6).Value < 0 Then e.Row.Cells(6).Appearance.ForeColor = Color.Red
            If e.Row.Cells(8).Value < 0 Then e.Row.Cells(8).Appearance.ForeColor = Color.Red
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Replaces the parts grid's data with the job's stored parts. If loading fails, the grid keeps
    ''' its old rows without any message.
    ''' </summary>
    Private Sub PopulateAdministrationParts(ByVal lngJobID As Long)


        Try

            Dim dtsAdministration As DataSet = clsDatabaseFunctions.AdministrationPartsGetDataset(lngJobID)
            dgAdminParts.DataSource = dtsAdministration
            dgAdminParts.DataBind()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Keeps Amount = CostEx × Qty and CostInc = CostEx × 1.1 after any cell in the row changes.
    ''' For example, cost 10 and quantity 3 give amount 30 and cost inc 11. On a new row the
    ''' quantity has no default and stays DBNull, so CDbl throws and nothing is computed until a
    ''' quantity is entered.
    ''' </summary>
    Private Sub dgAdminParts_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgAdminParts.AfterCellUpdate
        Try
            'Calculate the Total amount of part ordered
            Dim cost As Double = CDbl(e.Cell.Row.Cells("AdministrationPartCostEx").Value)
            Dim qty As Double = CDbl(e.Cell.Row.Cells("AdministrationPartQty").Value)

            ' The handler is detached while it writes the two computed cells, so those writes
            ' don't re-enter this method. The Finally block reattaches it even if a parse fails.
            RemoveHandler dgAdminParts.AfterCellUpdate, AddressOf dgAdminParts_AfterCellUpdate
            Try
                e.Cell.Row.Cells("AdministrationPartAmount").Value = Decimal.Parse(CStr(cost * qty))

                e.Cell.Row.Cells("AdministrationPartCostInc").Value = Decimal.Parse(CStr(cost * 1.1))
            Finally
                AddHandler dgAdminParts.AfterCellUpdate, AddressOf dgAdminParts_AfterCellUpdate
            End Try
        Catch ex As Exception

        End Try

    End Sub


#End Region


    ''' <summary>
    ''' Runs before the grid removes rows. A single received row in the selection cancels the
    ''' deletion of the whole batch.
    ''' </summary>
    Private Sub dgAdminParts_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles dgAdminParts.BeforeRowsDeleted

        ' Received parts are already in inventory and cannot be deleted, so cancelling keeps the
        ' rows.
        Dim blnAnyReceived As Boolean = False
        For Each rowDelete As UltraGridRow In e.Rows
            If Not rowDelete.Cells("AdministrationPartIsReceived").Value Is DBNull.Value AndAlso CBool(rowDelete.Cells("AdministrationPartIsReceived").Value) Then blnAnyReceived = True
        Next
        If blnAnyReceived Then

            e.Cancel = True

        Else

            ' The IDs are kept because the rows are gone by the time AfterRowsDeleted runs.
            lstDeletedPartIDs.Clear()
            For Each rowDelete As UltraGridRow In e.Rows
                ' Rows never saved have a DBNull ID and are skipped, since there is nothing to
                ' delete in the database for them.
                If Not rowDelete.Cells(0).Value Is DBNull.Value Then lstDeletedPartIDs.Add(CLng(rowDelete.Cells(0).Value))
            Next


        End If
    End Sub

    ''' <summary>
    ''' Deletes the recorded IDs one by one. A failed delete shows a message but does not stop the
    ''' rest. If an exception escapes mid-loop, the list is left uncleared until the next
    ''' BeforeRowsDeleted clears it.
    ''' </summary>
    Private Sub dgAdminParts_AfterRowsDeleted(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgAdminParts.AfterRowsDeleted

        Try
            For Each lngDeleteID As Long In lstDeletedPartIDs
                If lngDeleteID > 0 Then

                    If Not clsDatabaseFunctions.AdministrationPartsDelete(lngDeleteID) Then MessageBox.Show("The part could not be deleted.")

                End If
            Next
            lstDeletedPartIDs.Clear()


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Saves a committed parts row. It inserts when the row has no ID, and otherwise updates it.
    ''' When the Is Recd tick is new, it asks for confirmation and adds inventory. Part, quantity
    ''' and supplier are required: if any is missing, a message is shown and nothing is saved. The
    ''' other text and money fields default to "" or 0 when null.
    ''' </summary>
    Private Sub dgAdminParts_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles dgAdminParts.AfterRowUpdate
        Dim dteDate As DateTime
        Dim blnActive As Boolean
        Dim lngJobID As Long
        Dim strOrderNo As String = ""
        Dim strInvoice As String = ""
        Dim blnisReceived As Boolean = False
        Dim lngPartID, lngSupplierID As Long
        Dim strDD As String = ""
        Dim dblQty, dblAmount, dblCostEx, dblCostIn As Double
        Dim strHeatNo As String = ""
        Dim strHeatCert As String = ""

        Try


            'Declare Variables
            '*****************
            dteDate = CDate(e.Row.Cells("AdministrationPartDate").Value)
            ' The job comes from the form-wide gJobID, not from the row's JobID column.
            lngJobID = gJobID
            If Not e.Row.Cells("AdministrationPartOrderNo").Value Is DBNull.Value Then strOrderNo = CStr(e.Row.Cells("AdministrationPartOrderNo").Value)
            If Not e.Row.Cells("AdministrationPartInvoiceNo").Value Is DBNull.Value Then strInvoice = CStr(e.Row.Cells("AdministrationPartInvoiceNo").Value)
            If Not e.Row.Cells("AdministrationPartIsReceived").Value Is DBNull.Value Then blnisReceived = CBool(e.Row.Cells("AdministrationPartIsReceived").Value)
            ' Every save, whether insert or update, marks the part active.
            blnActive = True
            If Not e.Row.Cells("PartID").Value Is DBNull.Value Then
                lngPartID = CLng(e.Row.Cells("PartID").Value)

            Else
                MessageBox.Show("Select a part from the list.", "No Part Selected", MessageBoxButtons.OK)
                Exit Sub
            End If

            If Not e.Row.Cells("AdministrationPartQty").Value Is DBNull.Value Then
                dblQty = CDbl(e.Row.Cells("AdministrationPartQty").Value)
            Else
                MessageBox.Show("Enter a quantity.", "No Quantity Value", MessageBoxButtons.OK)
                Exit Sub
            End If

            If Not e.Row.Cells("AdministrationPartSupplierID").Value Is DBNull.Value Then
                lngSupplierID = CLng(e.Row.Cells("AdministrationPartSupplierID").Value)
            Else
                MessageBox.Show("Select a supplier from the list.", "No Supplier Selected", MessageBoxButtons.OK)
                Exit Sub
            End If

            If Not e.Row.Cells("AdministrationPartDD").Value Is DBNull.Value Then strDD = CStr(e.Row.Cells("AdministrationPartDD").Value)
            If Not e.Row.Cells("AdministrationPartHeatNo").Value Is DBNull.Value Then strHeatNo = CStr(e.Row.Cells("AdministrationPartHeatNo").Value)
            If Not e.Row.Cells("AdministrationPartHeatCert").Value Is DBNull.Value Then strHeatCert = CStr(e.Row.Cells("AdministrationPartHeatCert").Value)

            If Not e.Row.Cells("AdministrationPartAmount").Value Is DBNull.Value Then
                dblAmount = CDbl(e.Row.Cells("AdministrationPartAmount").Value)
            Else
                dblAmount = 0
            End If

            If Not e.Row.Cells("AdministrationPartCostEx").Value Is DBNull.Value Then
                dblCostEx = CDbl(e.Row.Cells("AdministrationPartCostEx").Value)
            Else
                dblCostEx = 0
            End If

            If Not e.Row.Cells("AdministrationPartCostInc").Value Is DBNull.Value Then
                dblCostIn = CDbl(e.Row.Cells("AdministrationPartCostInc").Value)
            Else
                dblCostIn = 0
            End If


            ' Cell 0 holds the record's ID, which is DBNull for a row not yet saved.
            If e.Row.Cells(0).Value Is DBNull.Value Then 'check ID field (if new record NULL)

                '******************************
                'execute insert procedure here
                '******************************
                If clsDatabaseFunctions.AdministrationPartsInsert(dteDate, lngJobID, lngPartID, dblQty, strOrderNo, _
                                                               strInvoice, blnisReceived, blnActive, lngSupplierID, strDD, _
                                                               strHeatNo, strHeatCert, dblAmount, dblCostEx, dblCostIn) = 0 Then Throw New Exception("The database did not save the change.")
                ' After an insert the grid is reloaded, so it shows the rows as stored.
                PopulateAdministrationParts(gJobID)

            ElseIf e.Row.Cells("AdministrationPartIsReceived").Value = True Then
                ' If the check returns True, the row is saved as it is, with no prompt and no
                ' inventory added. Otherwise the user must confirm the receipt before stock is
                ' created.
                If clsDatabaseFunctions.AdministrationPartscheckReceived(e.Row.Cells(0).Value) Then

                    If clsDatabaseFunctions.AdministrationPartsUpdate(e.Row.Cells(0).Value, dteDate, lngJobID, lngPartID, dblQty, _
                                                                   strOrderNo, strInvoice, blnisReceived, blnActive, lngSupplierID, strDD, strHeatNo, strHeatCert, _
                                                                   dblAmount, dblCostEx, dblCostIn) = 0 Then Throw New Exception("The database did not save the change.")
                Else

                    Dim result As DialogResult = MessageBox.Show("Once part is received you can not edit it further. Do you want to proceed?", _
                            "Receiving Part", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

                    If result = Windows.Forms.DialogResult.OK Then

                        ' These values are read again from the row, and they are the same values
                        ' already validated above.
                        lngPartID = CLng(e.Row.Cells("PartID").Value)
                        dblQty = CDbl(e.Row.Cells("AdministrationPartQty").Value)
                        Dim intLocID As Integer = 0
                        Dim blnCertAtt As Boolean = False
                        Dim intRollNo As Integer = 1
                        Dim intSubRollNo As Integer = 1
                        Dim lngCertID As Long = 1

                        If Not e.Row.Cells("AdministrationPartHeatNo").Value Is DBNull.Value Then strHeatNo = CStr(e.Row.Cells("AdministrationPartHeatNo").Value)
                        If Not e.Row.Cells("AdministrationPartHeatCert").Value Is DBNull.Value Then strHeatCert = CStr(e.Row.Cells("AdministrationPartHeatCert").Value)
                        Dim strCommentCode As String = ""

                        If clsDatabaseFunctions.AdministrationPartsUpdate(e.Row.Cells(0).Value, dteDate, lngJobID, lngPartID, dblQty, _
                                strOrderNo, strInvoice, blnisReceived, blnActive, lngSupplierID, strDD, strHeatNo, strHeatCert, _
                                dblAmount, dblCostEx, dblCostIn) = 0 Then Throw New Exception("The database did not save the change.")

                        ' CInt rounds a fractional quantity to the nearest whole number, with
                        ' halves going to the even number: 2.5 gives 2 and 3.5 gives 4. The stock goes
                        ' to location intLocID; the roll and certificate values have no slot here.
                        clsDatabaseFunctions.InventoryInsert(lngPartID, CInt(dblQty), 0, False, 0, 0, intLocID, strHeatNo, strHeatCert, "")
                    Else
                        ' On Cancel the row is saved as not received, and the grid is reloaded so
                        ' that the tick disappears from the screen.
                        blnisReceived = False
                        If clsDatabaseFunctions.AdministrationPartsUpdate(e.Row.Cells(0).Value, dteDate, lngJobID, lngPartID, dblQty, _
                                                                      strOrderNo, strInvoice, blnisReceived, blnActive, lngSupplierID, strDD, strHeatNo, strHeatCert, _
                                                                      dblAmount, dblCostEx, dblCostIn) = 0 Then Throw New Exception("The database did not save the change.")
                        PopulateAdministrationParts(gJobID)
                    End If

                End If

            Else
                ' This is an ordinary edit of a saved row that is not ticked as received.
                If clsDatabaseFunctions.AdministrationPartsUpdate(e.Row.Cells(0).Value, dteDate, lngJobID, lngPartID, dblQty, _
                                                               strOrderNo, strInvoice, blnisReceived, blnActive, lngSupplierID, strDD, strHeatNo, strHeatCert, _
                                                               dblAmount, dblCostEx, dblCostIn) = 0 Then Throw New Exception("The database did not save the change.")
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub



    ''' <summary>
    ''' Sets up the parts grid: captions, currency formats, and lookup lists for supplier and part.
    ''' </summary>
    Private Sub dgAdminParts_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgAdminParts.InitializeLayout
        dgAdminParts.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched

        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartID").Hidden = True
        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartDate").Header.Caption = "Date"
        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartDate").Style = ColumnStyle.DropDownCalendar

        ' DateTime.Now is evaluated once, here, so every new row defaults to the time the layout
        ' was initialised rather than the time the row was added.
        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartDate").DefaultCellValue = DateTime.Now

        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartOrderNo").Header.Caption = "Order No"
        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartInvoiceNo").Header.Caption = "Invoice No"

        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartSupplierID").Header.Caption = "Supplier"
        ' With a value list, the cell stores the supplier ID while showing the matching entry from
        ' cmbCompany. The same applies to PartID with cmbParts below.
        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartSupplierID").ValueList = cmbCompany
        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartDD").Header.Caption = "DD"


        dgAdminParts.DisplayLayout.Bands(0).Columns("PartID").Header.Caption = "Part Desc"
        dgAdminParts.DisplayLayout.Bands(0).Columns("PartID").ValueList = cmbParts
        dgAdminParts.DisplayLayout.Bands(0).Columns("PartID").Width = 150

        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartHeatNo").Header.Caption = "Heat No"
        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartHeatCert").Header.Caption = "Heat Cert"

        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartQty").Header.Caption = "Quantity"
        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartQty").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartAmount").Header.Caption = "Amount"
        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartAmount").Format = "c"
        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartAmount").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ' Amount and Cost(In) are disabled because AfterCellUpdate computes them. Their zero
        ' defaults, together with the zero default on Cost(Ex), mean a new row starts with numbers
        ' instead of DBNull in those columns.
        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartAmount").DefaultCellValue = 0
        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartAmount").CellActivation = Activation.Disabled


        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartCostEx").Header.Caption = "Cost(Ex)"
        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartCostEx").Format = "c"
        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartCostEx").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartCostEx").DefaultCellValue = 0

        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartCostInc").Header.Caption = "Cost(In)"
        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartCostInc").Format = "c"
        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartCostInc").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartCostInc").DefaultCellValue = 0
        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartCostInc").CellActivation = Activation.Disabled

        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartIsReceived").Header.Caption = "Is Recd"

        dgAdminParts.DisplayLayout.Bands(0).Columns("AdministrationPartIsActive").Hidden = True
        dgAdminParts.DisplayLayout.Bands(0).Columns("JobID").Hidden = True

    End Sub


    ''' <summary>
    ''' Locks the cells of a row already marked received, so it can no longer be edited. A DBNull or
    ''' False flag leaves the row's activation as it was.
    ''' </summary>
    Private Sub dgAdminParts_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles dgAdminParts.InitializeRow
        If Not e.Row.Cells("AdministrationPartIsReceived").Value Is DBNull.Value Then

            If CBool(e.Row.Cells("AdministrationPartIsReceived").Value) = True Then
                e.Row.Cells(0).Activation = Activation.Disabled
                e.Row.Cells("AdministrationPartID").Activation = Activation.Disabled
                e.Row.Cells("AdministrationPartDate").Activation = Activation.Disabled
                e.Row.Cells("AdministrationPartOrderNo").Activation = Activation.Disabled
                e.Row.Cells("AdministrationPartInvoiceNo").Activation = Activation.Disabled
                e.Row.Cells("AdministrationPartSupplierID").Activation = Activation.Disabled
                e.Row.Cells("AdministrationPartDD").Activation = Activation.Disabled
                e.Row.Cells("PartID").Activation = Activation.Disabled
                e.Row.Cells("AdministrationPartHeatNo").Activation = Activation.Disabled
                e.Row.Cells("AdministrationPartHeatCert").Activation = Activation.Disabled
                e.Row.Cells("AdministrationPartQty").Activation = Activation.Disabled
                e.Row.Cells("AdministrationPartAmount").Activation = Activation.Disabled
                e.Row.Cells("AdministrationPartCostEx").Activation = Activation.Disabled
                e.Row.Cells("AdministrationPartCostInc").Activation = Activation.Disabled
                e.Row.Cells("AdministrationPartIsReceived").Activation = Activation.Disabled
                e.Row.Cells("AdministrationPartIsActive").Activation = Activation.Disabled

                e.Row.Cells("JobID").Activation = Activation.Disabled

            End If
        End If
    End Sub

End Class
