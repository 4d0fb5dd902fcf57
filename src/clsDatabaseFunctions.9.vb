' Shared data-access helpers read and write locations, inventory, purchase orders with their part
' and job links, weld traceability records and NDT requests. Reads and some deletes build SQL text
' and run it through SQLHelper against the shared gConnectionString. Writes use typed
' adapter/dataset pairs: they add a row or fill one by key, change columns, call Update, and then
' call Commit on a DeklaritTransaction created at the top of the method. Most methods turn
' failures into False or Nothing rather than throwing, so callers must check the return value.
' Each writer disposes its dataset and transaction in Finally, whether or not Commit ran.
Imports System.Data.SqlClient
Imports ValtatiaGeneric

Partial Public Class clsDatabaseFunctions

    ''' <summary>
    ''' Replaces only the description of one location. Fill loads the row by ID and row 0 is taken
    ''' as the match. An unknown ID leaves the table empty, so indexing row 0 throws and the method
    ''' returns False.
    ''' </summary>
    Public Shared Function LocationUpdate(ByVal lngID As Int64, ByVal strDescription As String) As Boolean
        Dim dtaLocations As aLocationsDataAdapter
        Dim dstLocations As aLocationsDataSet
        ' The transaction is created before the Try, so a failure here reaches the caller. Commit
        ' is reached only after Update succeeds. On any later exception, Finally disposes the
        ' transaction without committing it.
        Dim tran As New DeklaritTransaction

        dstLocations = New aLocationsDataSet
        dtaLocations = New aLocationsDataAdapter
        Try
            dtaLocations.Fill(dstLocations, lngID)
            dstLocations.aLocations(0).LocationDescription = strDescription
            dtaLocations.Update(dstLocations)
            tran.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            dstLocations.Dispose()
            tran.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' The key is taken as a String and sent as a parameter rather than spliced into the SQL. The
    ''' result holds the full stock row, including heat and batch data. Any error yields Nothing.
    ''' </summary>
    Public Shared Function InventoryGetDatasetByID(ByVal lngInventoryID As String) As DataSet
        Try
            Dim strSQL As String = "SELECT InventoryID, PartID, InventoryQuantityOnHand, InventoryOnOrder, " & _
                "InventoryAssigned, InventoryMinimumLevel, InventoryMaximumLevel, LocationID, InventoryHeatNo, " & _
                "InventoryHeatCert, InventoryBatchNo FROM aInventory WHERE(InventoryID = @InventoryID)"
            ' If() turns a Nothing argument into an empty string, so the parameter always carries
            ' a value instead of being left unset.
            Dim prmParameters() As SqlParameter = {New SqlParameter("@InventoryID", If(lngInventoryID, String.Empty))}
            Return SQLHelper.ExecuteDataSet(gConnectionString, CommandType.Text, strSQL, prmParameters)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Prefix search over stock that is actually on hand: only rows with InventoryQuantityOnHand
    ''' &gt; 0 are returned, joined to their part and ordered by PartID. Any error returns Nothing.
    ''' </summary>
    Public Shared Function InventoryGetDataset(ByVal lngPartID As String, ByVal lngCategoryID As Long, ByVal strPartNumber As String, ByVal strDescription As String) As DataSet
        Try
            Dim strSQL As String
            ' Both LIKE patterns append '%' to the parameter. For example, "AB" matches part
            ' numbers such as AB100 but not XAB1, and an empty or Nothing value becomes '%', which
            ' matches every non-null value. So leaving a field blank turns that filter off.
            Dim prmParameters() As SqlParameter = {New SqlParameter("@Description", If(strDescription, String.Empty)), _
                                                   New SqlParameter("@PartNumber", If(strPartNumber, String.Empty))}
            ' A category of 0 means no category filter. Any other value is written into the SQL as
            ' a number; for example, 7 produces "PartCategoryID = 7". Both branches share the same
            ' two parameters.
            If lngCategoryID = 0 Then
                strSQL = "SELECT aInventory.InventoryID, aParts.PartDescription, aParts.PartNumber, aParts.PartCategoryID, aInventory.InventoryQuantityOnHand, " & _
                    "aInventory.InventoryMinimumLevel, aInventory.InventoryMaximumLevel, aParts.PartID, aInventory.InventoryHeatNo, aInventory.InventoryBatchNo" & _
                    " FROM aInventory INNER JOIN " & _
                    "aParts ON aInventory.PartID = aParts.PartID WHERE (aParts.PartDescription LIKE @Description + '%') AND " & _
                    "(aParts.PartNumber LIKE @PartNumber + '%') AND (aInventory.InventoryQuantityOnHand > 0) " & _
                    "ORDER BY aParts.PartID"
            Else
                strSQL = "SELECT aInventory.InventoryID, aParts.PartDescription, aParts.PartNumber, aParts.PartCategoryID, aInventory.InventoryQuantityOnHand, " & _
                    "aInventory.InventoryMinimumLevel, aInventory.InventoryMaximumLevel, aParts.PartID, aInventory.InventoryHeatNo, aInventory.InventoryBatchNo" & _
                    " FROM aInventory INNER JOIN " & _
                    "aParts ON aInventory.PartID = aParts.PartID WHERE (aParts.PartCategoryID = " & lngCategoryID & ") AND (aParts.PartDescription LIKE @Description + '%') AND " & _
                    "(aParts.PartNumber LIKE @PartNumber + '%') AND (aInventory.InventoryQuantityOnHand > 0) " & _
                    "ORDER BY aParts.PartID"
            End If
            Return SQLHelper.ExecuteDataSet(gConnectionString, CommandType.Text, strSQL, prmParameters)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Adds a single new stock row and inserts it with Update. The arguments go positionally into
    ''' AddaInventoryRow, so their order must match the typed row's column order. The new
    ''' InventoryID is not returned, only success or failure.
    ''' </summary>
    Public Shared Function InventoryInsert(ByVal lngPartID As Int64, ByVal intQuantity As Integer, ByVal intOrder As Integer, ByVal blnAssigned As Boolean, ByVal intMinLevel As Integer, ByVal intMaxLevel As Integer, ByVal lngLocationID As Int64, ByVal strHeatNo As String, ByVal strHeatCert As String, ByVal strBatchNo As String) As Boolean
        Dim dtaInventory As aInventoryDataAdapter
        Dim dstInventory As aInventoryDataSet
        Dim tran As New DeklaritTransaction

        dstInventory = New aInventoryDataSet()
        dtaInventory = New aInventoryDataAdapter()
        Try
            dstInventory.aInventory.AddaInventoryRow(lngPartID, intQuantity, intOrder, blnAssigned, intMinLevel, intMaxLevel, lngLocationID, strHeatNo, strHeatCert, strBatchNo)
            dtaInventory.Update(dstInventory)
            tran.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            dstInventory.Dispose()
            tran.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Sets the on-hand quantity to an absolute value, not a change. A row holding 10 and called
    ''' with 3 ends at 3, not 13. Every other column is left as loaded. An unknown ID returns False.
    ''' </summary>
    Public Shared Function InventoryUpdate(ByVal lngID As Int64, ByVal intQuantity As Integer) As Boolean
        Dim dtaInventory As aInventoryDataAdapter
        Dim dstInventory As aInventoryDataSet
        Dim tran As New DeklaritTransaction

        dstInventory = New aInventoryDataSet()
        dtaInventory = New aInventoryDataAdapter()
        Try
            dtaInventory.Fill(dstInventory, lngID)
            dstInventory.aInventory(0).InventoryQuantityOnHand = intQuantity
            dtaInventory.Update(dstInventory)
            tran.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            dstInventory.Dispose()
            tran.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Lists what is still outstanding on one order: ordered minus received, per line. A line with
    ''' 10 ordered and 4 received gives Quantity 6. ItemNo is filled from the part description, not
    ''' the part number. Errors are rethrown as a plain Exception carrying only the message, so
    ''' callers see neither the original type nor its stack trace.
    ''' </summary>
    Public Shared Function OrderPartsGetDatasetExportMYOB(ByVal lngOrderID As Long) As DataSet
        Try
            ' No condition drops finished lines. A fully received line still appears with Quantity
            ' 0, and a line received beyond its order comes out negative.
            Dim strSQL As String = "SELECT aParts.PartDescription AS ItemNo, " & _
                "aOrderParts.OrderPartQuantity - aOrderParts.OrderPartReceiveQuantity AS Quantity " & _
                "FROM aOrderParts INNER JOIN " & _
                "aParts ON aOrderParts.PartID = aParts.PartID " & _
                "WHERE(aOrderParts.OrderID = " & lngOrderID & ")"
            Return SQLHelper.ExecuteDataSet(gConnectionString, CommandType.Text, strSQL, Nothing)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' No Try, so any Fill error reaches the caller. This is the same order/part lookup that
    ''' OrderPartsCheckPartInOrder counts.
    ''' </summary>
    Public Shared Function OrderPartsGetDataset(ByVal lngOrderID As Int64, ByVal lngPartID As Int64) As DataSet
        Dim dstOrderParts As DataSet = New avwOrderPartsDataSet()
        Dim dtaOrderParts As New avwOrderPartsDataAdapter()
        dtaOrderParts.Fill(dstOrderParts, lngOrderID, lngPartID)
        Return dstOrderParts
    End Function

    ''' <summary>
    ''' The quantity is a Double, while received and back-order counts are Integers, matching the
    ''' argument types of AddaOrderPartsRow. Only success is reported; the new OrderPartID is not
    ''' returned.
    ''' </summary>
    Public Shared Function OrderPartsInsert(ByVal lngPartID As Int64, ByVal lngOrderID As Long, ByVal blnIsCommitted As Boolean, ByVal dblQuantity As Double, ByVal intReceivedQuantity As Integer, ByVal intBackOrderQuantity As Integer) As Boolean
        Dim dtaOrderParts As aOrderPartsDataAdapter
        Dim dstOrderParts As aOrderPartsDataSet
        Dim tran As New DeklaritTransaction

        dstOrderParts = New aOrderPartsDataSet()
        dtaOrderParts = New aOrderPartsDataAdapter()
        Try
            dstOrderParts.aOrderParts.AddaOrderPartsRow(lngPartID, lngOrderID, blnIsCommitted, dblQuantity, intReceivedQuantity, intBackOrderQuantity)
            dtaOrderParts.Update(dstOrderParts)
            tran.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            dstOrderParts.Dispose()
            tran.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' All four columns are overwritten on every call. A caller that means to change only one of
    ''' them must pass the current values for the rest. An unknown ID returns False.
    ''' </summary>
    Public Shared Function OrderPartsUpdate(ByVal lngID As Int64, ByVal dblQuantity As Double, ByVal blnIsCommitted As Boolean, ByVal intReceivedQuantity As Integer, ByVal intBackOrderQuantity As Integer) As Boolean
        Dim dtaOrderParts As aOrderPartsDataAdapter
        Dim dstOrderParts As aOrderPartsDataSet
        Dim tran As New DeklaritTransaction

        dstOrderParts = New aOrderPartsDataSet()
        dtaOrderParts = New aOrderPartsDataAdapter()
        Try
            dtaOrderParts.Fill(dstOrderParts, lngID)
            dstOrderParts.aOrderParts(0).OrderPartIsCommitted = blnIsCommitted
            dstOrderParts.aOrderParts(0).OrderPartQuantity = dblQuantity
            dstOrderParts.aOrderParts(0).OrderPartReceiveQuantity = intReceivedQuantity
            dstOrderParts.aOrderParts(0).OrderPartBackOrderQuantity = intBackOrderQuantity
            dtaOrderParts.Update(dstOrderParts)
            tran.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            dstOrderParts.Dispose()
            tran.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Deletes directly by OrderPartID in SQL, without loading the row. The ExecuteNonQuery result
    ''' is not checked, so True also comes back when no row had that ID. TraceabilityDelete differs
    ''' here and returns False for an unknown ID.
    ''' </summary>
    Public Shared Function OrderPartsDelete(ByVal lngID As Int64) As Boolean
        Try
            Dim strSQL As String = "DELETE FROM aOrderParts WHERE(OrderPartID = " & lngID & ")"
            SQLHelper.ExecuteNonQuery(gConnectionString, CommandType.Text, strSQL)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True when the order/part view returns at least one row. Duplicate lines still give True.
    ''' With no Try, a database error throws rather than returning False.
    ''' </summary>
    Public Shared Function OrderPartsCheckPartInOrder(ByVal lngOrderID As Int64, ByVal lngPartID As Int64) As Boolean
        Dim blnPartExists As Boolean = False
        Dim dstOrderParts As DataSet = New avwOrderPartsDataSet()
        Dim dtaOrderParts As New avwOrderPartsDataAdapter()
        dtaOrderParts.Fill(dstOrderParts, lngOrderID, lngPartID)
        If dstOrderParts.Tables(0).Rows.Count > 0 Then blnPartExists = True
        Return blnPartExists
    End Function

    ''' <summary>
    ''' Always passes False as the adapter's second filter argument, so callers cannot choose that
    ''' filter.
    ''' </summary>
    Public Shared Function OrdersGetDatasetBySupplier(ByVal lngSupplierID As Int64) As DataSet
        Dim dstOrders As DataSet = New avwOrdersBySupplierDataSet()
        Dim dtaOrders As New avwOrdersBySupplierDataAdapter()
        dtaOrders.Fill(dstOrders, lngSupplierID, False)
        Return dstOrders
    End Function

    ''' <summary>
    ''' Looks up an order's key from its number and description, for example after OrdersInsert,
    ''' which does not return the new key.
    ''' </summary>
    Public Shared Function OrdersGetID(ByVal strNumber As String, ByVal strDescription As String) As Int64
        Dim lngOrderID As Int64

        Dim dstOrders As DataSet = New avwOrderGetIDDataSet()
        Dim dtaOrders As New avwOrderGetIDDataAdapter()
        ' No Try surrounds this Fill, so a database error reaches the caller instead of becoming
        ' 0.
        dtaOrders.Fill(dstOrders, strNumber, strDescription)

        If dstOrders.Tables(0).Rows.Count > 0 Then
            ' When several orders match, the newest (first row) OrderID is used. When none match,
            ' the Int64 default of 0 is returned, so 0 means not found.
            lngOrderID = dstOrders.Tables(0).Rows(0).Item("OrderID")
        End If
        Return lngOrderID
    End Function

    ''' <summary>
    ''' The number, description and completion flag go unchanged to the view adapter, which applies
    ''' the filtering.
    ''' </summary>
    Public Shared Function OrdersGetDataset(ByVal strNumber As String, ByVal strDescription As String, ByVal blnComplete As Boolean) As DataSet
        Dim dstOrders As DataSet = New avwOrdersDataSet()
        Dim dtaOrders As New avwOrdersDataAdapter()
        dtaOrders.Fill(dstOrders, strNumber, strDescription, blnComplete)
        Return dstOrders
    End Function

    ''' <summary>
    ''' The row takes description first and number second, which is the reverse of the argument
    ''' order in OrdersGetID. The new key is not returned; OrdersGetID can find it later from the
    ''' same number and description.
    ''' </summary>
    Public Shared Function OrdersInsert(ByVal strDescription As String, ByVal strNumber As String, ByVal dtDate As Date, ByVal lngSupplierID As Int64, ByVal blnComplete As Boolean) As Boolean
        Dim dtaOrders As aOrdersDataAdapter
        Dim dstOrders As aOrdersDataSet
        Dim tran As New DeklaritTransaction

        dstOrders = New aOrdersDataSet()
        dtaOrders = New aOrdersDataAdapter()
        Try
            dstOrders.aOrders.AddaOrdersRow(strDescription, strNumber, dtDate, lngSupplierID, blnComplete)
            dtaOrders.Update(dstOrders)
            tran.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            dstOrders.Dispose()
            tran.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Only the description is optional: a null or empty value keeps the stored text. Supplier and
    ''' completion are always overwritten, and the order number and date are never changed here.
    ''' </summary>
    Public Shared Function OrdersUpdate(ByVal lngID As Int64, ByVal strDescription As String, ByVal lngSupplierID As Int64, ByVal blnComplete As Boolean) As Boolean
        Dim dtaOrders As aOrdersDataAdapter
        Dim dstOrders As aOrdersDataSet
        Dim tran As New DeklaritTransaction

        dstOrders = New aOrdersDataSet()
        dtaOrders = New aOrdersDataAdapter()
        Try
            dtaOrders.Fill(dstOrders, lngID)
            If Not String.IsNullOrEmpty(strDescription) Then dstOrders.aOrders(0).OrderDescription = strDescription
            dstOrders.aOrders(0).OrderSupplierID = lngSupplierID
            dstOrders.aOrders(0).OrderComplete = blnComplete
            dtaOrders.Update(dstOrders)
            tran.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            dstOrders.Dispose()
            tran.Dispose()
        End Try
    End Function

    Public Shared Function OrderJobsGetDataset(ByVal lngOrderID As Int64, ByVal lngJobID As Int64) As DataSet
        Dim dtsOrderJobs As DataSet = Nothing
        Try
            ' On failure Nothing is returned, as with the other readers here, so a missing result
            ' can be told from a failed query.
            dtsOrderJobs = New avwOrderJobsDataSet()
            Dim dtaOrderJobs As New avwOrderJobsDataAdapter()
            ' Both IDs filter the view. The existing comment above describes how a failure is
            ' reported.
            dtaOrderJobs.Fill(dtsOrderJobs, lngOrderID, lngJobID)
        Catch ex As Exception
            dtsOrderJobs = Nothing
        End Try
        Return dtsOrderJobs
    End Function

    ''' <summary>
    ''' Links one job to one order, with a note, as a single inserted row. Only success is reported.
    ''' </summary>
    Public Shared Function OrderJobsInsert(ByVal lngOrderID As Int64, ByVal lngJobID As Int64, ByVal strNote As String) As Boolean
        Dim dtaOrderJobs As aOrderJobsDataAdapter
        Dim dstOrderJobs As aOrderJobsDataSet
        Dim tran As New DeklaritTransaction

        dstOrderJobs = New aOrderJobsDataSet()
        dtaOrderJobs = New aOrderJobsDataAdapter()
        Try
            dstOrderJobs.aOrderJobs.AddaOrderJobsRow(lngOrderID, lngJobID, strNote)
            dtaOrderJobs.Update(dstOrderJobs)
            tran.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            dstOrderJobs.Dispose()
            tran.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Unlike OrdersUpdate, the note is replaced even when strNote is empty. An unknown ID returns
    ''' False.
    ''' </summary>
    Public Shared Function OrderJobsUpdate(ByVal lngID As Int64, ByVal strNote As String) As Boolean
        Dim dtaOrderJobs As aOrderJobsDataAdapter
        Dim dstOrderJobs As aOrderJobsDataSet
        Dim tran As New DeklaritTransaction

        dstOrderJobs = New aOrderJobsDataSet()
        dtaOrderJobs = New aOrderJobsDataAdapter()
        Try
            dtaOrderJobs.Fill(dstOrderJobs, lngID)
            dstOrderJobs.aOrderJobs(0).OrderJobsNote = strNote
            dtaOrderJobs.Update(dstOrderJobs)
            tran.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            dstOrderJobs.Dispose()
            tran.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns every traceability row of the job, but only if the given spool belongs to that job,
    ''' because aSpools is joined on JobID and then filtered by SpoolID. For a job 5 with spools 10
    ''' and 11, (5, 10) and (5, 11) return the same weld rows, and a spool of another job returns
    ''' none.
    ''' </summary>
    Public Shared Function TraceabilityGetDataset(ByVal lngJobID As Long, ByVal lngSpoolID As Long) As DataSet
        Dim strSQL As String

        Try
            strSQL = "SELECT aTraceability.TraceabilityWeldNumber, aTraceability.TraceabilityWelderID1, " & _
                "aTraceability.TraceabilityWeldDate, aTraceability.TraceabilityProcedure, aTraceability.TraceabilityBatch1, " & _
                "aTraceability.TraceabilityHeatCert, aTraceability.TraceabilityPart, " & _
                "aTraceability.TraceabilityHeatNo, aTraceability.TraceabilityPartUniqID, aTraceability.TraceabilityIsVisual, " & _
                "aTraceability.TraceabilityPass1, aTraceability.TraceabilityRT, aTraceability.TraceabilityMP, " & _
                "aTraceability.TraceabilityUT, aTraceability.TraceabilityNDTReportNo, aTraceability.TraceabilityNDTResult, " & _
                "aTraceability.TraceabilityDrawing, aTraceability.TraceabilitySpoolNumber, aTraceability.JobID, " & _
                "aTraceability.TraceabilityID " & _
                "FROM aTraceability INNER JOIN aJobs ON aTraceability.JobID = aJobs.JobID INNER JOIN aSpools ON aJobs.JobID = aSpools.JobID " & _
                "WHERE (aTraceability.JobID = " & lngJobID & ") AND (aSpools.SpoolID = " & lngSpoolID & ")"
            Return SQLHelper.ExecuteDataSet(gConnectionString, CommandType.Text, strSQL, Nothing)
        Catch ex As Exception
            ' After the message box, the function ends without a Return, so the caller receives
            ' Nothing.
            MessageBox.Show("TraceabilityGetDataset - " & ex.Message, "TraceabilityGetDataset", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Function

    ''' <summary>
    ''' Passes 33 values positionally into AddaTraceabilityRow: up to four welder, pass, process and
    ''' batch slots plus the NDT fields. Most of them are Strings, so two arguments swapped at a
    ''' call site still compile and are stored in the wrong columns.
    ''' </summary>
    Public Shared Function TraceabilityInsert(ByVal lngJobID As Int64, ByVal strWeldNo As String, ByVal dtDate As Date, ByVal strHeatCert As String, ByVal strPart As String, _
                                              ByVal strHeatNo As String, ByVal strUniqID As String, ByVal strHeatIndex As String, ByVal blnIsVisual As Boolean, _
                                              ByVal strRT As String, ByVal strMP As String, ByVal strUT As String, ByVal strReport As String, ByVal strResult As String, ByVal strDrawing As String, _
                                              ByVal strSpool As String, ByVal strWelder1 As String, ByVal strWelder2 As String, ByVal strWelder3 As String, ByVal strWelder4 As String, _
                                              ByVal strPass1 As String, ByVal strPass2 As String, ByVal strPass3 As String, ByVal strPass4 As String, _
                                              ByVal strProcess1 As String, ByVal strProcess2 As String, ByVal strProcess3 As String, ByVal strProcess4 As String, _
                                              ByVal strBatch1 As String, ByVal strBatch2 As String, ByVal strBatch3 As String, ByVal strBatch4 As String, ByVal strProcedure As String) As Boolean
        Dim dtaTraceability As aTraceabilityDataAdapter
        Dim dstTraceability As aTraceabilityDataSet
        Dim tran As New DeklaritTransaction

        dstTraceability = New aTraceabilityDataSet()
        dtaTraceability = New aTraceabilityDataAdapter()
        Try
            dstTraceability.aTraceability.AddaTraceabilityRow(lngJobID, strWeldNo, dtDate, strHeatCert, strPart, strHeatNo, strUniqID, strHeatIndex, blnIsVisual, _
                                         strRT, strMP, strUT, strReport, strResult, strDrawing, strSpool, strWelder1, strWelder2, strWelder3, strWelder4, _
                                         strPass1, strPass2, strPass3, strPass4, strProcess1, strProcess2, strProcess3, strProcess4, _
                                         strBatch1, strBatch2, strBatch3, strBatch4, strProcedure)
            dtaTraceability.Update(dstTraceability)
            tran.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            dstTraceability.Dispose()
            tran.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Each text argument overwrites its column only when it is not null or empty, so Nothing or ""
    ''' keeps the stored value. For example, ("", "P2", Nothing, "") changes only the procedure.
    ''' Only the first welder and batch slots can be set here.
    ''' </summary>
    Public Shared Function TraceabilityUpdate(ByVal lngID As Int64, ByVal strWelderCode As String, ByVal strProcedure As String, _
                                              ByVal strBatch As String, ByVal strHeatCert As String) As Boolean
        Dim dtaTraceability As aTraceabilityDataAdapter
        Dim dstTraceability As aTraceabilityDataSet
        Dim tran As New DeklaritTransaction

        dstTraceability = New aTraceabilityDataSet()
        dtaTraceability = New aTraceabilityDataAdapter()
        Try
            dtaTraceability.Fill(dstTraceability, lngID)
            If Not String.IsNullOrEmpty(strWelderCode) Then dstTraceability.aTraceability(0).TraceabilityWelderID1 = strWelderCode
            If Not String.IsNullOrEmpty(strProcedure) Then dstTraceability.aTraceability(0).TraceabilityProcedure = strProcedure
            If Not String.IsNullOrEmpty(strBatch) Then dstTraceability.aTraceability(0).TraceabilityBatch1 = strBatch
            If Not String.IsNullOrEmpty(strHeatCert) Then dstTraceability.aTraceability(0).TraceabilityHeatCert = strHeatCert
            dtaTraceability.Update(dstTraceability)
            tran.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            dstTraceability.Dispose()
            tran.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Deletes through the adapter: Fill loads the row, Delete marks it, and Update sends the
    ''' delete inside the same commit pattern as the other writers. An unknown ID fails when row 0
    ''' is indexed and returns False.
    ''' </summary>
    Public Shared Function TraceabilityDelete(ByVal lngID As Int64) As Boolean
        Dim dtaTraceability As aTraceabilityDataAdapter
        Dim dstTraceability As aTraceabilityDataSet
        Dim tran As New DeklaritTransaction

        dstTraceability = New aTraceabilityDataSet()
        dtaTraceability = New aTraceabilityDataAdapter()
        Try
            dtaTraceability.Fill(dstTraceability, lngID)
            dstTraceability.aTraceability(0).Delete()
            dtaTraceability.Update(dstTraceability)
            tran.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            dstTraceability.Dispose()
            tran.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Filters NDT requests by weld, completion, cancellation and job together. Every argument is
    ''' passed straight to the view adapter.
    ''' </summary>
    Public Shared Function NDTRequestGetDataset(ByVal lngWeldID As Long, ByVal blnComplete As Boolean, ByVal blnCancelled As Boolean, ByVal lngJobID As Long) As DataSet
        Dim dtsNDTRequest As DataSet = Nothing
        Try
            ' Unlike order jobs, a failed Fill is hidden. The caller receives an empty or partly
            ' filled dataset instead of an exception.
            dtsNDTRequest = New avwNDTRequestDataSet()
            Dim dtaNDTRequest As New avwNDTRequestDataAdapter()
            dtaNDTRequest.Fill(dtsNDTRequest, lngWeldID, blnComplete, blnCancelled, lngJobID)
        Catch ex As Exception
        End Try
        Return dtsNDTRequest
    End Function

    ''' <summary>
    ''' Inserts one NDT request from 21 positional values whose order must match AddaNDTRequestRow;
    ''' dimensions and the visual value are Doubles. Only success is reported, not the new request's
    ''' key.
    ''' </summary>
    Public Shared Function NDTRequestInsert(ByVal blnIsComplete As Boolean, ByVal dtDate As Date, ByVal lngWeldID As Int64, ByVal blnIsCancelled As Boolean, _
                                            ByVal strComment As String, ByVal strWeldNo As String, ByVal strSpoolNo As String, ByVal strDrawing As String, ByVal dblOD As Double, _
                                            ByVal dblWT As Double, ByVal strMaterial As String, ByVal strWPS As String, ByVal strWelderCode As String, _
                                            ByVal strWeldPass As String, ByVal strNDTType As String, ByVal lngJobID As Int64, ByVal strLocation As String, ByVal dblVisual As Double, _
                                            ByVal strProductionTest As String, ByVal strCode As String, ByVal strType As String) As Boolean
        Dim dtaNDTRequest As aNDTRequestDataAdapter
        Dim dstNDTRequest As aNDTRequestDataSet
        Dim tran As New DeklaritTransaction

        dstNDTRequest = New aNDTRequestDataSet
        dtaNDTRequest = New aNDTRequestDataAdapter
        Try
            dstNDTRequest.aNDTRequest.AddaNDTRequestRow(blnIsComplete, dtDate, lngWeldID, blnIsCancelled, strComment, strWeldNo, strSpoolNo, strDrawing, dblOD, dblWT, _
                                                        strMaterial, strWPS, strWelderCode, strWeldPass, strNDTType, lngJobID, strLocation, dblVisual, strProductionTest, _
                                                        strCode, strType)
            dtaNDTRequest.Update(dstNDTRequest)
            tran.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            dstNDTRequest.Dispose()
            tran.Dispose()
        End Try
    End Function

End Class
