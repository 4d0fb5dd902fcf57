' Data access for one job's client-supplied parts, hydro hours and summaries, variation materials,
' and work hours and summaries, all as shared members of the partial class. Reads either build SQL
' text and run it through SQLHelper with gConnectionString, or fill a typed dataset through its
' adapter, keyed by job ID. Inserts add one row to a new typed dataset and call the adapter's
' Update. Updates first Fill by primary key, overwrite fields of row 0, then call Update. In both
' cases DeklaritTransaction.Commit runs only after Update returns. Every method catches its own
' errors and reports them as False, 0 or Nothing instead of throwing, and deleting an hours row
' zeroes the quantity on the summary row for the same job and charge type.
Imports Infragistics.Win.UltraWinGrid
Imports ValtatiaGeneric
Imports System.Data.SqlClient

Partial Public Class clsDatabaseFunctions


#Region "Client Supply"

    ''' <summary>
    ''' Limits rows to one job and to part numbers and descriptions that begin with the given text.
    ''' An empty string turns a filter into LIKE '%', which matches every non-null value, so two
    ''' empty strings list all of the job's rows whose part number and description are not null.
    ''' </summary>
    Public Shared Function ClientSupplyGetDataset(ByVal intJobID As Integer, ByVal strPartNumber As String, _
                                                  ByVal strPartDescription As String) As DataSet
        Try
            Dim strSQL As String
            ' Single quotes in the filter text are doubled so the text stays inside the SQL
            ' literal, e.g. O'Ring becomes 'O''Ring%'. The job ID is an Integer and is
            ' concatenated as a number.
            strSQL = "SELECT ClientSupplyID, ClientSupplyDate, ClientSupplySupplier, ClientSupplyDeliveryDocket, " & _
                      "ClientSupplyInvoiceNo, ClientSupplyQuantity, ClientSupplyPartNumber, ClientSupplyPartDescription, " & _
                      "ClientSupplyHeatNumber, ClientSupplyQuantityUsed, ClientSupplyIsReturn FROM aClientSupply WHERE (JobID = " & _
                      intJobID & ") AND (ClientSupplyPartNumber LIKE '" & Replace(strPartNumber, "'", "''") & "%') AND (ClientSupplyPartDescription LIKE '" & _
                      Replace(strPartDescription, "'", "''") & "%')"
            ' Nothing is passed as the parameter list because every value is already in the SQL
            ' text. If building or running the query throws, the empty Catch swallows it and the
            ' function ends without a Return, so it yields Nothing and callers must test for that.
            Dim ds As DataSet = SQLHelper.ExecuteDataSet(gConnectionString, CommandType.Text, strSQL, Nothing)
            Return ds
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Writes one new supply row. AddaClientSupplyRow takes its values by position, so the argument
    ''' order here must match the typed table's generated column order. Returns True only when both
    ''' Update and Commit complete.
    ''' </summary>
    Public Shared Function ClientSupplyInsert(ByVal strSupplier As String, ByVal dtDate As DateTime, ByVal strDeliveryDocket As String, _
                                              ByVal strInvoice As String, ByVal strPartNumber As String, ByVal strPartDescription As String, _
                                              ByVal strHeatNumber As String, ByVal dblQuantity As Double, ByVal dblQuantityUsed As Double, _
                                              ByVal blnIsReturn As Boolean, ByVal dtReturnDate As DateTime, ByVal intJobID As Integer) As Boolean
        ' The transaction object is created before any work and is disposed in Finally, whether or
        ' not Commit was reached.
        Dim dt As DeklaritTransaction = New DeklaritTransaction
        Dim ds As New aClientSupplyDataSet
        Dim da As New aClientSupplyDataAdapter
        Try
            ds.aClientSupply.AddaClientSupplyRow(strSupplier, dtDate, strDeliveryDocket, strInvoice, strPartNumber, _
                                                 strPartDescription, strHeatNumber, dblQuantity, dblQuantityUsed, blnIsReturn, _
                                                 dtReturnDate, intJobID)
            ' Update sends the added row to the database. If it throws, Commit is skipped and the
            ' method returns False.
            da.Update(ds)
            dt.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            dt.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Loads the existing row by its ID and overwrites each editable field in one pass.
    ''' </summary>
    Public Shared Function ClientSupplyUpdate(ByVal intID As Integer, ByVal strSupplier As String, ByVal dtDate As DateTime, ByVal strDeliveryDocket As String, _
                                              ByVal strInvoice As String, ByVal strPartNumber As String, ByVal strPartDescription As String, _
                                              ByVal strHeatNumber As String, ByVal dblQuantity As Double, ByVal dblQuantityUsed As Double, _
                                              ByVal blnIsReturn As Boolean, ByVal dtReturnDate As DateTime, ByVal intJobID As Integer) As Boolean
        Dim dt As DeklaritTransaction = New DeklaritTransaction
        Dim ds As New aClientSupplyDataSet
        Dim da As New aClientSupplyDataAdapter
        Try
            ' Only row 0 of the fill result is edited. If no row has this ID, indexing row 0
            ' throws, so the method returns False and no row is created.
            da.Fill(ds, intID)
            ds.aClientSupply(0).ClientSupplySupplier = strSupplier
            ds.aClientSupply(0).ClientSupplyDate = dtDate
            ds.aClientSupply(0).ClientSupplyDeliveryDocket = strDeliveryDocket
            ds.aClientSupply(0).ClientSupplyInvoiceNo = strInvoice
            ds.aClientSupply(0).ClientSupplyPartNumber = strPartNumber
            ds.aClientSupply(0).ClientSupplyPartDescription = strPartDescription
            ds.aClientSupply(0).ClientSupplyHeatNumber = strHeatNumber
            ds.aClientSupply(0).ClientSupplyQuantity = dblQuantity
            ds.aClientSupply(0).ClientSupplyQuantityUsed = dblQuantityUsed
            ds.aClientSupply(0).ClientSupplyIsReturn = blnIsReturn
            ds.aClientSupply(0).ClientSupplyReturnDate = dtReturnDate
            da.Update(ds)
            dt.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            dt.Dispose()
        End Try
    End Function

#End Region

#Region "Hydro Hours"

    ''' <summary>
    ''' Removes one hydro hours entry by ID. Returns False when the DELETE affects anything other
    ''' than exactly one row, such as an ID that is already gone, and in that case the summary table
    ''' is not touched.
    ''' </summary>
    Public Shared Function HydroHourDelete(ByVal lngID As Long, ByVal lngJobID As Long, lngTypeID As Long) As Boolean
        Try
            Dim strSQL As String = "DELETE FROM aHydroHours WHERE (HydroHourID = " & lngID & ")"
            Dim intResult As Integer = SQLHelper.ExecuteNonQuery(gConnectionString, CommandType.Text, strSQL)
            If intResult = 1 Then
                ' The matching summary quantity for this job and charge type is zeroed only after
                ' a confirmed single-row delete. The affected count of this UPDATE is not checked,
                ' so True is returned even when no summary row matched.
                strSQL = "UPDATE aHydroSummary SET HydroSummaryQuantity = 0 WHERE(JobID = " & lngJobID & ") And (ChargeTypeID = " & lngTypeID & ")"
                intResult = SQLHelper.ExecuteNonQuery(gConnectionString, CommandType.Text, strSQL)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The typed dataset is assigned before Fill runs, so a failed Fill still returns that dataset,
    ''' possibly empty. The result is Nothing only if constructing the dataset itself throws.
    ''' </summary>
    Public Shared Function HydroHourGetDataset(ByVal intJobID As Integer) As DataSet
        Dim ds As DataSet = Nothing
        Try
            ds = New avwHydroHoursDataSet
            Dim da As New avwHydroHoursDataAdapter
            da.Fill(ds, intJobID)
        Catch ex As Exception
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Adds a single hours entry and commits after Update. Values are passed by position into the
    ''' typed row, and any failure returns False.
    ''' </summary>
    Public Shared Function HydroHourInsert(ByVal dtDate As DateTime, ByVal strTask As String, ByVal dblQuantity As Double, ByVal intChargeTypeID As Integer, _
                                            ByVal intJobID As Integer, ByVal strName As String) As Boolean

        Dim dt As DeklaritTransaction = New DeklaritTransaction
        Dim ds As New aHydroHoursDataSet
        Dim da As New aHydroHoursDataAdapter
        Try
            ds.aHydroHours.AddaHydroHoursRow(dtDate, strTask, dblQuantity, intChargeTypeID, intJobID, strName)
            da.Update(ds)
            dt.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            dt.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Changes date, task, quantity, charge type and name of an existing entry found by ID. No job
    ''' ID is taken, so the entry stays on its current job. A missing ID fails at row 0 and returns
    ''' False.
    ''' </summary>
    Public Shared Function HydroHourUpdate(ByVal intID As Integer, ByVal dtDate As DateTime, ByVal strTask As String, ByVal dblQuantity As Double, ByVal intChargeTypeID As Integer, ByVal strName As String) As Boolean

        Dim dt As DeklaritTransaction = New DeklaritTransaction
        Dim ds As New aHydroHoursDataSet
        Dim da As New aHydroHoursDataAdapter
        Try
            da.Fill(ds, intID)
            ds.aHydroHours(0).HydroHourDate = dtDate
            ds.aHydroHours(0).HydroHourTask = strTask
            ds.aHydroHours(0).HydroHourQuantity = dblQuantity
            ds.aHydroHours(0).ChargeTypeID = intChargeTypeID
            ds.aHydroHours(0).HydroName = strName
            da.Update(ds)
            dt.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            dt.Dispose()
        End Try
    End Function

#End Region

#Region "Variation Material"

    ''' <summary>
    ''' Selects every variation material row for the job. The column name VaiationMaterialAmount is
    ''' used as written here and in the update methods below. On error the function ends without a
    ''' Return and yields Nothing.
    ''' </summary>
    Public Shared Function VariationMaterialGetDataset(ByVal lngJobID As Long) As DataSet
        Dim dblChargeRate As Double = 0.0
        Try
            Dim arSQL As String = "SELECT VariationMaterialID, VariationMaterialPO, VariationMaterialDate, VariationMaterialSupplierID, " & _
                "VariationMaterialDD, VariationMaterialPart, VariationMaterialHeatNo, VariationMaterialHeatCert, VariationMaterialQuantity, " & _
                "VaiationMaterialAmount, VariationMaterialCostEx, VariationMaterialCostInc, JobID " & _
                "FROM aVariationMaterials WHERE(JobID = " & lngJobID & ")"
            Dim ds As DataSet = SQLHelper.ExecuteDataSet(gConnectionString, CommandType.Text, arSQL, Nothing)
            Return ds
        Catch ex As Exception
            dblChargeRate = 0.0
        End Try
    End Function

    ''' <summary>
    ''' Adds one variation material row in the typed table's positional column order, then runs
    ''' Update followed by Commit.
    ''' </summary>
    Public Shared Function VariationMaterialInsert(ByVal strPO As String, ByVal dtDate As Date, ByVal strDeliveryDocket As String, _
                                         ByVal intSupplierID As Integer, ByVal strPart As String, ByVal strHeatNo As String, _
                                         ByVal strHeatCert As String, ByVal dblQuantity As Double, ByVal dblAmount As Double, _
                                         ByVal dblCostEx As Double, ByVal dblCostInc As Double, ByVal intJobID As Integer) As Boolean

        Dim dt As New DeklaritTransaction
        Dim ds As New aVariationMaterialsDataSet
        Dim da As New aVariationMaterialsDataAdapter
        Try
            ds.aVariationMaterials.AddaVariationMaterialsRow(strPO, dtDate, strDeliveryDocket, intSupplierID, strPart, _
                                                             strHeatNo, strHeatCert, dblQuantity, dblAmount, dblCostEx, _
                                                             dblCostInc, intJobID)
            da.Update(ds)
            dt.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            dt.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Fills the row by ID and replaces every stored field, including the amount, with the values
    ''' passed in.
    ''' </summary>
    Public Shared Function VariationMaterialUpdate(ByVal intID As Integer, ByVal strPO As String, ByVal dtDate As Date, ByVal strDeliveryDocket As String, _
                                         ByVal intSupplierID As Integer, ByVal strPart As String, ByVal strHeatNo As String, _
                                         ByVal strHeatCert As String, ByVal dblQuantity As Double, ByVal dblAmount As Double, _
                                         ByVal dblCostEx As Double, ByVal dblCostInc As Double, ByVal intJobID As Integer) As Boolean

        Dim dt As New DeklaritTransaction
        Dim ds As New aVariationMaterialsDataSet
        Dim da As New aVariationMaterialsDataAdapter
        Try
            da.Fill(ds, intID)
            ds.aVariationMaterials(0).VariationMaterialPO = strPO
            ds.aVariationMaterials(0).VariationMaterialDate = dtDate
            ds.aVariationMaterials(0).VariationMaterialDD = strDeliveryDocket
            ds.aVariationMaterials(0).VariationMaterialSupplierID = intSupplierID
            ds.aVariationMaterials(0).VariationMaterialPart = strPart
            ds.aVariationMaterials(0).VariationMaterialHeatNo = strHeatNo
            ds.aVariationMaterials(0).VariationMaterialHeatCert = strHeatCert
            ds.aVariationMaterials(0).VariationMaterialQuantity = dblQuantity
            ds.aVariationMaterials(0).VaiationMaterialAmount = dblAmount
            ds.aVariationMaterials(0).VariationMaterialCostEx = dblCostEx
            ds.aVariationMaterials(0).VariationMaterialCostInc = dblCostInc
            da.Update(ds)
            dt.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            dt.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Recomputes the stored amount for one variation material row from a calculation dataset keyed
    ''' by the same ID.
    ''' </summary>
    Public Shared Function VariationMaterialUpdateAmount(ByVal intID As Integer) As Boolean

        Dim dt As New DeklaritTransaction
        Dim ds As New aVariationMaterialsDataSet
        Dim da As New aVariationMaterialsDataAdapter
        Dim dsAmount As New avwVariationMaterialCalcAmountDataSet
        Dim daAmount As New avwVariationMaterialCalcAmountDataAdapter
        Dim dblAmount As Double
        Try
            ' Column 1 times column 2 of the calculation's first row becomes the amount; for
            ' example, 4 and 12.5 give 50.
            daAmount.Fill(dsAmount, intID)
            ' When the calculation returns no rows, nothing is written and True is still returned.
            ' Commit then runs only on the path where a row was found, and otherwise the
            ' transaction is just disposed.
            If dsAmount.Tables(0).Rows.Count > 0 Then
                dblAmount = dsAmount.Tables(0).Rows(0)(1) * dsAmount.Tables(0).Rows(0)(2)
                ' The variation row is loaded only after the amount is known. Its absence makes
                ' row 0 throw, which gives False.
                da.Fill(ds, intID)
                ds.aVariationMaterials(0).VaiationMaterialAmount = dblAmount
                da.Update(ds)
                dt.Commit()
            End If
            Return True
        Catch ex As Exception
            Return False
        Finally
            dsAmount.Dispose()
            ds.Dispose()
            dt.Dispose()
        End Try
    End Function

#End Region

#Region "Hydro Summary"

    ''' <summary>
    ''' Finds the hydro summary row for a job and charge type, returning its ID and passing its rate
    ''' back through dblChargeRate.
    ''' </summary>
    Public Shared Function HydroSummaryGetID(ByVal lngJobID As Long, ByVal lngChargeType As Long, ByRef dblChargeRate As Double) As Long
        Dim lngID As Long = 0
        Dim ds As DataSet
        Try
            ds = New avwHydroSummaryGetIDDataSet
            Dim da As New avwHydroSummaryGetIDDataAdapter
            da.Fill(ds, lngJobID, lngChargeType)
            If ds.Tables(0).Rows.Count > 0 Then
                ' Column 0 is read as the ID and column 1 as the rate. dblChargeRate is assigned
                ' only when a row exists, so on no match or error the caller's value is left as it
                ' was passed.
                lngID = ds.Tables(0).Rows(0)(0)
                dblChargeRate = ds.Tables(0).Rows(0)(1)
            End If
        Catch ex As Exception
        End Try
        ' 0 means either that no summary exists for this job and charge type or that the lookup
        ' failed, because errors are swallowed.
        Return lngID
    End Function

    ''' <summary>
    ''' Adds up the job's hydro summary totals in memory from a plain SQL query.
    ''' </summary>
    Public Shared Function HydroSummaryGetRunningTotal(ByVal intJobID As Integer) As Double
        Dim dblTotal As Double = 0
        Dim ds As DataSet
        Try
            Dim strSQL As String
            strSQL = "SELECT HydroSummaryTotal FROM aHydroSummary WHERE(JobID = " & intJobID & ") And (HydroSummaryTotal > 0)"
            ds = SQLHelper.ExecuteDataSet(gConnectionString, CommandType.Text, strSQL, Nothing)
            Dim i As Integer
            ' Totals of zero or less are excluded by the WHERE clause, e.g. rows of 100, 0 and 50
            ' sum to 150. Any failure, even part-way through the loop, resets the result to 0
            ' rather than returning a partial sum.
            For i = 0 To ds.Tables(0).Rows.Count - 1
                dblTotal += ds.Tables(0).Rows(i)("HydroSummaryTotal")
            Next i
        Catch ex As Exception
            dblTotal = 0
        End Try
        Return dblTotal
    End Function

    ''' <summary>
    ''' As with HydroHourGetDataset, the dataset is returned even if Fill fails, and is Nothing only
    ''' when its constructor throws.
    ''' </summary>
    Public Shared Function HydroSummaryGetDataset(ByVal intJobID As Integer) As DataSet
        Dim ds As DataSet = Nothing
        Try
            ds = New avwHydroSummaryDataSet
            Dim da As New avwHydroSummaryDataAdapter
            da.Fill(ds, intJobID)
        Catch ex As Exception
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Creates one summary row for a job and charge type. The ID parameters are declared Long
    ''' despite their names, and the values go into the typed row by position.
    ''' </summary>
    Public Shared Function HydroSummaryInsert(ByVal intJobID As Long, ByVal intChargeTypeID As Long, ByVal dblChargeRate As Double, _
                                              ByVal dblQuantity As Double, ByVal dblQuoteUnit As Double, ByVal dblVariance As Double, _
                                              ByVal dblTotal As Double, ByVal dblVarTotal As Double) As Boolean
        Dim dt As DeklaritTransaction = New DeklaritTransaction
        Dim ds As New aHydroSummaryDataSet
        Dim da As New aHydroSummaryDataAdapter
        Try
            ds.aHydroSummary.AddaHydroSummaryRow(intJobID, intChargeTypeID, dblChargeRate, dblQuantity, dblQuoteUnit, _
                                                 dblVariance, dblTotal, dblVarTotal)
            da.Update(ds)
            dt.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            dt.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Rewrites a hydro summary row in one of two modes selected by blnUpdateVariance.
    ''' </summary>
    Public Shared Function HydroSummaryUpdate(ByVal lngID As Long, ByVal dblChargeRate As Double, ByVal dblQuantity As Double, _
                                              ByVal dblQuoteUnit As Double, ByVal dblVariance As Double, ByVal dblTotal As Double, _
                                              ByVal dblVarTotal As Double, ByVal blnUpdateVariance As Boolean) As Boolean
        Dim dt As DeklaritTransaction = New DeklaritTransaction
        Dim ds As New aHydroSummaryDataSet
        Dim da As New aHydroSummaryDataAdapter
        Try
            da.Fill(ds, lngID)
            ' True writes rate, quote unit, variance and both totals but leaves quantity
            ' unchanged. False writes only quantity and ignores the other arguments, so setting
            ' every field takes two calls.
            If blnUpdateVariance Then
                ds.aHydroSummary(0).HydroSummaryCharge = dblChargeRate
                ds.aHydroSummary(0).HydroSummaryQuoteUnit = dblQuoteUnit
                ds.aHydroSummary(0).HydroSummaryVariance = dblVariance
                ds.aHydroSummary(0).HydroSummaryTotal = dblTotal
                ds.aHydroSummary(0).HydroSummaryVarianceTotal = dblVarTotal
            Else
                ds.aHydroSummary(0).HydroSummaryQuantity = dblQuantity
            End If
            da.Update(ds)
            dt.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            dt.Dispose()
        End Try
    End Function

#End Region

#Region "Work Hours"

    ''' <summary>
    ''' Same delete-then-reset sequence as HydroHourDelete, applied to the work hours and work
    ''' summary tables.
    ''' </summary>
    Public Shared Function WorkHoursDelete(ByVal lngID As Long, ByVal lngJobID As Long, ByVal lngTypeID As Long) As Boolean
        Try
            Dim strSQL As String = "DELETE FROM aWorkHours WHERE (WorkHourID = " & lngID & ")"
            Dim intResult As Integer = SQLHelper.ExecuteNonQuery(gConnectionString, CommandType.Text, strSQL)
            ' Exactly one deleted row is required before the summary quantity is zeroed. Otherwise
            ' the method returns False with the summary unchanged.
            If intResult = 1 Then
                strSQL = "UPDATE aWorkSummary SET WorkSummaryQuantity = 0 WHERE(JobID = " & lngJobID & ") And (ChargeTypeID = " & lngTypeID & ")"
                intResult = SQLHelper.ExecuteNonQuery(gConnectionString, CommandType.Text, strSQL)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the typed dataset even when Fill throws, since it is assigned first. Nothing comes
    ''' back only if construction fails.
    ''' </summary>
    Public Shared Function WorkHoursGetDataset(ByVal lngJobID As Long) As DataSet
        Dim ds As DataSet = Nothing
        Try
            ds = New avwWorkHoursDataSet
            Dim da As New avwWorkHoursDataAdapter
            da.Fill(ds, lngJobID)
        Catch ex As Exception
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Adds one work hours entry by position into the typed row, then runs Update and Commit. Any
    ''' exception returns False.
    ''' </summary>
    Public Shared Function WorkHoursInsert(ByVal dtDate As DateTime, ByVal strTask As String, ByVal dblQuantity As Double, _
                                ByVal lngChargeTypeID As Long, ByVal lngJobID As Long, ByVal strName As String) As Boolean

        Dim dt As DeklaritTransaction = New DeklaritTransaction
        Dim ds As New aWorkHoursDataSet
        Dim da As New aWorkHoursDataAdapter
        Try
            ds.aWorkHours.AddaWorkHoursRow(dtDate, strTask, dblQuantity, lngChargeTypeID, lngJobID, strName)
            da.Update(ds)
            dt.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            dt.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Updates the fields of the entry found by ID. The job is not changed, and a missing ID fails
    ''' at row 0 and returns False.
    ''' </summary>
    Public Shared Function WorkHoursUpdate(ByVal lngID As Long, ByVal dtDate As DateTime, ByVal strTask As String, ByVal dblQuantity As Double, _
                            ByVal lngChargeTypeID As Long, ByVal strName As String) As Boolean

        Dim dt As DeklaritTransaction = New DeklaritTransaction
        Dim ds As New aWorkHoursDataSet
        Dim da As New aWorkHoursDataAdapter
        Try
            da.Fill(ds, lngID)
            ds.aWorkHours(0).WorkHourDate = dtDate
            ds.aWorkHours(0).WorkHourTask = strTask
            ds.aWorkHours(0).WorkHourQuantity = dblQuantity
            ds.aWorkHours(0).ChargeTypeID = lngChargeTypeID
            ds.aWorkHours(0).WorkHourName = strName
            da.Update(ds)
            dt.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            dt.Dispose()
        End Try
    End Function

#End Region

#Region "Work Summary"

    ''' <summary>
    ''' Same lookup as HydroSummaryGetID against the work summary: ID from column 0 and rate from
    ''' column 1, with dblChargeRate untouched when nothing is found.
    ''' </summary>
    Public Shared Function WorkSummaryGetID(ByVal lngJobID As Long, ByVal lngChargeType As Long, ByRef dblChargeRate As Double) As Long
        Dim lngID As Long = 0
        Dim ds As DataSet
        Try
            ds = New avwWorkSummaryGetIDDataSet
            Dim da As New avwWorkSummaryGetIDDataAdapter
            da.Fill(ds, lngJobID, lngChargeType)
            If ds.Tables(0).Rows.Count > 0 Then
                lngID = ds.Tables(0).Rows(0)(0)
                dblChargeRate = ds.Tables(0).Rows(0)(1)
            End If
        Catch ex As Exception
            ' Unlike the hydro version, a failure here shows the exception text in a message box,
            ' which blocks until dismissed, before 0 is returned.
            MessageBox.Show(ex.Message)
        End Try
        Return lngID
    End Function

    ''' <summary>
    ''' Sums only positive work summary totals for the job. Any error yields 0 instead of a partial
    ''' total.
    ''' </summary>
    Public Shared Function WorkSummaryGetRunningTotal(ByVal lngJobID As Long) As Double
        Dim dblTotal As Double = 0
        Dim ds As DataSet
        Try
            Dim strSQL As String
            strSQL = "SELECT WorkSummaryTotal FROM aWorkSummary WHERE(JobID = " & lngJobID & ") And (WorkSummaryTotal > 0)"
            ds = SQLHelper.ExecuteDataSet(gConnectionString, CommandType.Text, strSQL, Nothing)
            Dim i As Integer
            For i = 0 To ds.Tables(0).Rows.Count - 1
                dblTotal += ds.Tables(0).Rows(i)("WorkSummaryTotal")
            Next i
        Catch ex As Exception
            dblTotal = 0
        End Try
        Return dblTotal
    End Function

    ''' <summary>
    ''' Builds the work summary grid source by joining each summary row to its charge type.
    ''' </summary>
    Public Shared Function WorkSummaryGetDataset(ByVal lngJobID As Long) As DataSet
        Dim dblChargeRate As Double = 0.0
        Try
            ' The INNER JOIN drops summary rows whose ChargeTypeID has no aChargeType row.
            ' ChargeTypeRate comes from the charge type table and sits next to WorkSummaryCharge,
            ' which is stored on the summary itself.
            Dim arSQL As String = "SELECT aWorkSummary.WorkSummaryID, aChargeType.ChargeTypeDescription, aChargeType.ChargeTypeRate, aWorkSummary.WorkSummaryCharge, " & _
                "aWorkSummary.WorkSummaryQuantity, aWorkSummary.WorkSummaryQuotedUnit, aWorkSummary.WorkSummaryVariance, " & _
                "aWorkSummary.WorkSummaryTotal, aWorkSummary.WorkSummaryVarianceTotal " & _
                "FROM aWorkSummary INNER JOIN aChargeType ON aWorkSummary.ChargeTypeID = aChargeType.ChargeTypeID " & _
                "WHERE(aWorkSummary.JobID = " & lngJobID & ")"
            Dim ds As DataSet = SQLHelper.ExecuteDataSet(gConnectionString, CommandType.Text, arSQL, Nothing)
            Return ds
        Catch ex As Exception
            ' Unlike VariationMaterialGetDataset, this returns Nothing explicitly on failure, so
            ' the caller gets the same result either way.
            Return Nothing
        End Try
    End Function

#End Region

End Class
