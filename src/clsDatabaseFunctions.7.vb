' Shared data-access helpers for quote materials, quote summaries, spools, job parts and spool
' tests, built on typed datasets and adapters from ValtatiaGeneric plus a few direct SQL calls.
' Read methods create a view-backed dataset, fill it by key and return it, discarding any
' exception. Write methods build a typed table and either add a new row or Fill by id and edit the
' row at index 0. They then call the adapter's Update and Commit on a DeklaritTransaction,
' returning True on success and False on any exception. The quote-material delete and the three
' job-part column lookups bypass the adapters and run SQL against gConnectionString, which these
' methods read but never change. Update methods depend on Fill finding the target row first, so an
' unknown id surfaces as False rather than as an error.
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic
Imports System.Data


Partial Public Class clsDatabaseFunctions
    'Quote Materials
    Public Shared Function QuoteMaterialsGetDataset(ByVal lngJobSectionID As Long) As DataSet
        Dim dsPart As DataSet


        ' Fills the view-backed typed dataset with the rows for one job section. If the adapter
        ' throws, the exception is discarded and the dataset already created is returned as it
        ' stands, so callers get an empty or partly filled set instead of an error.
        Try
            dsPart = New ValtatiaGeneric.avwQuoteMaterialsDataSet
            Dim daPart As New ValtatiaGeneric.avwQuoteMaterialsDataAdapter
            daPart.Fill(dsPart, lngJobSectionID)

        Catch ex As Exception

        End Try

        Return dsPart

    End Function
    ''' <summary>
    ''' Adds one quote-material row for a job section and saves it. Returns True only when both the
    ''' adapter Update and the transaction Commit complete. Any exception from adding, saving or
    ''' committing yields False, and the Finally block still releases the dataset and the
    ''' transaction.
    ''' </summary>
    Public Shared Function QuoteMaterialsInsert(ByVal lngPartID As Long, ByVal dblUnit As Double, ByVal dblUnitCost As Double, ByVal dblTotalCost As Double, ByVal dblSqm As Double, ByVal dblTotalSqm As Double, ByVal strNote As String, ByVal dblMarkup As Double, ByVal lngJobSection As Long) As Boolean
        Dim dsJobList As ValtatiaGeneric.aQuoteMaterialsDataSet
        Dim daJobList As ValtatiaGeneric.aQuoteMaterialsDataAdapter
        ' The transaction object is created before the Try so the Finally block can dispose it on
        ' both the True and the False path.
        Dim dt As New ValtatiaGeneric.DeklaritTransaction

        dsJobList = New ValtatiaGeneric.aQuoteMaterialsDataSet
        daJobList = New ValtatiaGeneric.aQuoteMaterialsDataAdapter

        Try

            ' Values go in the row's positional column order. The seventh argument is the literal
            ' False, so a new material row cannot be created with that flag set through this
            ' method.
            dsJobList.aQuoteMaterials.AddaQuoteMaterialsRow(lngPartID, dblUnit, dblUnitCost, dblTotalCost, dblSqm, dblTotalSqm, False, strNote, dblMarkup, lngJobSection)

            ' Update sends the single added row to the database. Commit is reached only after
            ' Update returns, so a failed save skips the commit and goes straight to the Catch.
            daJobList.Update(dsJobList)
            dt.Commit()
            Return True

        Catch ex As Exception
            Return False

        Finally
            dsJobList.Dispose()
            dt.Dispose()
        End Try

    End Function
    ''' <summary>
    ''' Removes one quote-material row by its id with a direct SQL statement through
    ''' gConnectionString instead of the typed adapter, so no DeklaritTransaction is involved.
    ''' </summary>
    Public Shared Function QuoteMaterialsDelete(ByVal lngMatID As Long) As Boolean
        Dim strSql As String


        Try

            ' The id is a Long and is concatenated as plain digits; for example 57 gives DELETE
            ' FROM aQuoteMaterials WHERE(QuoteMaterialID = 57).
            strSql = "DELETE FROM aQuoteMaterials WHERE(QuoteMaterialID = " & lngMatID & ")"
            ' The affected-row count is not examined, so True is returned whenever this call does
            ' not throw, including when no row had that id.
            SQLHelper.ExecuteNonQuery(gConnectionString, CommandType.Text, strSql)

            Return True

        Catch ex As Exception
            Return False

        End Try

    End Function
    ''' <summary>
    ''' Reloads one existing material row by lngID, overwrites its editable columns and saves it.
    ''' The job section link is not among the parameters, so a material cannot be moved to another
    ''' section here.
    ''' </summary>
    Public Shared Function QuoteMaterialsUpdate(ByVal lngID As Long, ByVal lngPartID As Long, ByVal dblUnit As Double, ByVal dblUnitCost As Double, ByVal dblTotalCost As Double, ByVal dblSqm As Double, ByVal dblTotalSqm As Double, ByVal strNote As String, ByVal dblMarkup As Double) As Boolean
        Dim dsJobList As ValtatiaGeneric.aQuoteMaterialsDataSet
        Dim daJobList As ValtatiaGeneric.aQuoteMaterialsDataAdapter
        Dim dt As New ValtatiaGeneric.DeklaritTransaction

        dsJobList = New ValtatiaGeneric.aQuoteMaterialsDataSet
        daJobList = New ValtatiaGeneric.aQuoteMaterialsDataAdapter

        Try

            ' Fill is expected to place the matching row at index 0. If lngID matches nothing, the
            ' first Item(0) access throws, which is caught and returned as False with nothing
            ' saved.
            daJobList.Fill(dsJobList, lngID)

            dsJobList.aQuoteMaterials.Item(0).PartID = lngPartID
            dsJobList.aQuoteMaterials.Item(0).QuoteMaterialUnit = dblUnit
            dsJobList.aQuoteMaterials.Item(0).QuoteMaterialUnitCost = dblUnitCost
            dsJobList.aQuoteMaterials.Item(0).QuoteMaterialTotalCost = dblTotalCost
            dsJobList.aQuoteMaterials.Item(0).QuoteMaterialSqm = dblSqm
            dsJobList.aQuoteMaterials.Item(0).QuoteMaterialTotalSqm = dblTotalSqm
            dsJobList.aQuoteMaterials.Item(0).QuoteMaterialNotes = strNote
            dsJobList.aQuoteMaterials.Item(0).QuoteMaterialMarkup = dblMarkup

            ' Only the modified row is written back; columns not assigned above keep the values
            ' Fill read.
            daJobList.Update(dsJobList)
            dt.Commit()
            Return True

        Catch ex As Exception
            Return False

        Finally
            dsJobList.Dispose()
            dt.Dispose()
        End Try

    End Function

    'Quote Templates
    Public Shared Function QuoteTemplateCheck() As Boolean
        Dim ds As New ValtatiaGeneric.aQuoteTemplatesDataSet
        Dim da As New ValtatiaGeneric.aQuoteTemplatesDataAdapter

        Try

            ' The adapter is filled with the fixed argument 1 rather than a caller value, and the
            ' result reports only whether that query yields at least one row.
            da.Fill(ds, 1)

            If ds.Tables(0).Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            ' A failed load is reported the same way as an empty result, so False does not tell a
            ' missing row apart from a database error.
            Return False
        End Try

    End Function
    Public Shared Function QuoteTemplateGetDataset(ByVal lngJobID As Long) As DataSet


    End Function
    Public Shared Function QuoteTemplateInsert(ByVal lngPartID As Long, ByVal dblUnit As Double, ByVal dblUnitCost As Double, ByVal dblTotalCost As Double, ByVal dblSqm As Double, ByVal dblTotalSqm As Double, ByVal lngJobID As Long, ByVal strNote As String, ByVal dblMarkup As Double) As Boolean


    End Function
    Public Shared Function QuoteTemplateUpdate(ByVal lngID As Long, ByVal lngPartID As Long, ByVal dblUnit As Double, ByVal dblUnitCost As Double, ByVal dblTotalCost As Double, ByVal dblSqm As Double, ByVal dblTotalSqm As Double, ByVal lngJobID As Long, ByVal strNote As String, ByVal dblMarkup As Double) As Boolean


    End Function

    'Quote Summary
    Public Shared Function QuoteSummaryGetDataset(ByVal lngSectionJobID As Long) As DataSet
        Dim dsPart As DataSet


        ' Follows the same pattern as QuoteMaterialsGetDataset, but against the summary view. An
        ' exception from Fill is swallowed and the created dataset is returned as it is.
        Try
            dsPart = New ValtatiaGeneric.avwQuoteSummaryDataSet
            Dim daPart As New ValtatiaGeneric.avwQuoteSummaryDataAdapter
            daPart.Fill(dsPart, lngSectionJobID)

        Catch ex As Exception

        End Try

        Return dsPart

    End Function
    ''' <summary>
    ''' Creates the cost summary row for a section job from twelve cost figures plus the section job
    ''' link, which is the last column. It saves the row with the same Update-then-Commit order as
    ''' the other inserts.
    ''' </summary>
    Public Shared Function QuoteSummaryInsert(ByVal dblAdmininstration As Double, ByVal dblQualification As Double, ByVal dblFacility As Double, ByVal dblEquipment As Double, ByVal dblShopFabrication As Double, ByVal dblSiteFabrication As Double, ByVal dblDemobilisation As Double, ByVal dblMaterial As Double, ByVal dblAdminCost As Double, ByVal dblProfitMargin As Double, ByVal dblContingency As Double, ByVal dblInsurance As Double, ByVal lngSectionJobID As Long) As Boolean
        Dim dsJobList As ValtatiaGeneric.aQuoteSummaryDataSet
        Dim daJobList As ValtatiaGeneric.aQuoteSummaryDataAdapter
        Dim dt As New ValtatiaGeneric.DeklaritTransaction

        dsJobList = New ValtatiaGeneric.aQuoteSummaryDataSet
        daJobList = New ValtatiaGeneric.aQuoteSummaryDataAdapter

        Try

            ' Arguments are positional. dblAdmininstration fills the first column and dblAdminCost
            ' the ninth, so these two similarly named values must not be swapped by callers.
            dsJobList.aQuoteSummary.AddaQuoteSummaryRow(dblAdmininstration, dblQualification, dblFacility, dblEquipment, dblShopFabrication, dblSiteFabrication, dblDemobilisation, dblMaterial, dblAdminCost, dblProfitMargin, dblContingency, dblInsurance, lngSectionJobID)

            daJobList.Update(dsJobList)
            dt.Commit()
            Return True

        Catch ex As Exception
            Return False

        Finally
            dsJobList.Dispose()
            dt.Dispose()
        End Try

    End Function
    ''' <summary>
    ''' Replaces all twelve cost figures of the summary row found by lngID; the section job link is
    ''' left as stored.
    ''' </summary>
    Public Shared Function QuoteSummaryUpdate(ByVal lngID As Long, ByVal dblAdmininstration As Double, ByVal dblQualification As Double, ByVal dblFacility As Double, ByVal dblEquipment As Double, ByVal dblShopFabrication As Double, ByVal dblSiteFabrication As Double, ByVal dblDemobilisation As Double, ByVal dblMaterial As Double, ByVal dblAdminCost As Double, ByVal dblProfitMargin As Double, ByVal dblContingency As Double, ByVal dblInsurance As Double) As Boolean
        Dim dsJobList As ValtatiaGeneric.aQuoteSummaryDataSet
        Dim daJobList As ValtatiaGeneric.aQuoteSummaryDataAdapter
        Dim dt As New ValtatiaGeneric.DeklaritTransaction

        dsJobList = New ValtatiaGeneric.aQuoteSummaryDataSet
        daJobList = New ValtatiaGeneric.aQuoteSummaryDataAdapter

        Try

            ' A missing id makes the first Item(0) access below throw, which is caught and
            ' returned as False.
            daJobList.Fill(dsJobList, lngID)

            ' dblAdmininstration maps to QuoteSummaryAdministration, while dblAdminCost maps to
            ' QuoteSummaryAdmin further down.
            dsJobList.aQuoteSummary.Item(0).QuoteSummaryAdministration = dblAdmininstration
            dsJobList.aQuoteSummary.Item(0).QuoteSummaryQualification = dblQualification
            dsJobList.aQuoteSummary.Item(0).QuoteSummaryFacility = dblFacility
            dsJobList.aQuoteSummary.Item(0).QuoteSummaryEquipment = dblEquipment
            dsJobList.aQuoteSummary.Item(0).QuoteSummaryShopFabrication = dblShopFabrication
            dsJobList.aQuoteSummary.Item(0).QuoteSummarySiteFabrication = dblSiteFabrication
            dsJobList.aQuoteSummary.Item(0).QuoteSummaryDemobilisation = dblDemobilisation
            dsJobList.aQuoteSummary.Item(0).QuoteSummaryMaterial = dblMaterial
            dsJobList.aQuoteSummary.Item(0).QuoteSummaryAdmin = dblAdminCost
            dsJobList.aQuoteSummary.Item(0).QuoteSummaryProfit = dblProfitMargin
            dsJobList.aQuoteSummary.Item(0).QuoteSummaryContingency = dblContingency
            dsJobList.aQuoteSummary.Item(0).QuoteSummaryInsurance = dblInsurance

            daJobList.Update(dsJobList)
            dt.Commit()
            Return True

        Catch ex As Exception
            Return False

        Finally
            dsJobList.Dispose()
            dt.Dispose()
        End Try

    End Function
    ''' <summary>
    ''' Changes only the insurance figure of one summary row. All other columns are written back
    ''' exactly as Fill read them, so callers can adjust insurance without resending the other
    ''' eleven values.
    ''' </summary>
    Public Shared Function QuoteSummaryUpdateInsurance(ByVal lngID As Long, ByVal dblInsurance As Double) As Boolean
        Dim dsJobList As ValtatiaGeneric.aQuoteSummaryDataSet
        Dim daJobList As ValtatiaGeneric.aQuoteSummaryDataAdapter
        Dim dt As New ValtatiaGeneric.DeklaritTransaction

        dsJobList = New ValtatiaGeneric.aQuoteSummaryDataSet
        daJobList = New ValtatiaGeneric.aQuoteSummaryDataAdapter

        Try

            daJobList.Fill(dsJobList, lngID)
            dsJobList.aQuoteSummary.Item(0).QuoteSummaryInsurance = dblInsurance

            ' If no row was found, the Item(0) access above has already thrown, so this Update is
            ' skipped and False is returned.
            daJobList.Update(dsJobList)
            dt.Commit()
            Return True

        Catch ex As Exception
            Return False

        Finally
            dsJobList.Dispose()
            dt.Dispose()
        End Try

    End Function

    'Spools
    Public Shared Function SpoolsGetDataset(ByVal lngJobID As Long, ByVal strNumber As String, ByVal strDrawing As String) As DataSet
        Dim dsPart As DataSet


        Try
            dsPart = New ValtatiaGeneric.avwSpoolsDataSet
            Dim daPart As New ValtatiaGeneric.avwSpoolsDataAdapter
            ' The view is filtered by job id, spool number and drawing together. On an exception,
            ' the created dataset is returned unfilled or partly filled rather than raising.
            daPart.Fill(dsPart, lngJobID, strNumber, strDrawing)

        Catch ex As Exception

        End Try

        Return dsPart

    End Function
    ''' <summary>
    ''' Adds one spool for a job with its hydro, surface and PWHT requirement flags and their types,
    ''' plus dates, status and history and visual flags, then saves and commits it. False is
    ''' returned on any exception.
    ''' </summary>
    Public Shared Function SpoolsInsert(ByVal strNumber As String, ByVal dtDate As Date, ByVal strNote As String, ByVal lngStatusID As Long, ByVal strRevision As String, ByVal strDrawing As String, ByVal blnIsHydro As Boolean, ByVal strHydroType As String, ByVal blnIsSurface As Boolean, ByVal strSurfaceType As String, ByVal blnIsPWHT As Boolean, ByVal strPWHTType As String, ByVal dtCompleteDate As Date, ByVal blnHasHistory As Boolean, ByVal blnVisual As Boolean, ByVal lngJobID As Long) As Boolean
        Dim dsJobList As ValtatiaGeneric.aSpoolsDataSet
        Dim daJobList As ValtatiaGeneric.aSpoolsDataAdapter
        Dim dt As New ValtatiaGeneric.DeklaritTransaction

        dsJobList = New ValtatiaGeneric.aSpoolsDataSet
        daJobList = New ValtatiaGeneric.aSpoolsDataAdapter

        Try

            ' The order is positional and lngJobID comes last, after the visual-check flag.
            dsJobList.aSpools.AddaSpoolsRow(strNumber, dtDate, strNote, lngStatusID, strRevision, strDrawing, blnIsHydro, strHydroType, blnIsSurface, strSurfaceType, blnIsPWHT, strPWHTType, dtCompleteDate, blnHasHistory, blnVisual, lngJobID)

            daJobList.Update(dsJobList)
            dt.Commit()
            Return True

        Catch ex As Exception
            Return False

        Finally
            dsJobList.Dispose()
            dt.Dispose()
        End Try

    End Function
    ''' <summary>
    ''' Rewrites one spool found by lngID. The first date passed to SpoolsInsert has no counterpart
    ''' here, so that column and the job link stay as stored, while the completion date is replaced.
    ''' </summary>
    Public Shared Function SpoolsUpdate(ByVal lngID As Long, ByVal strNumber As String, ByVal strNote As String, ByVal lngStatusID As Long, ByVal strRevision As String, ByVal strDrawing As String, ByVal blnIsHydro As Boolean, ByVal strHydroType As String, ByVal blnIsSurface As Boolean, ByVal strSurfaceType As String, ByVal blnIsPWHT As Boolean, ByVal strPWHTType As String, ByVal dtCompleteDate As Date, ByVal blnHasHistory As Boolean, ByVal blnVisual As Boolean) As Boolean
        Dim dsJobList As ValtatiaGeneric.aSpoolsDataSet
        Dim daJobList As ValtatiaGeneric.aSpoolsDataAdapter
        Dim dt As New ValtatiaGeneric.DeklaritTransaction

        dsJobList = New ValtatiaGeneric.aSpoolsDataSet
        daJobList = New ValtatiaGeneric.aSpoolsDataAdapter

        Try

            ' Item(0) below assumes Fill found the spool. An unknown id throws on first access and
            ' yields False.
            daJobList.Fill(dsJobList, lngID)

            dsJobList.aSpools.Item(0).SpoolNumber = strNumber
            dsJobList.aSpools.Item(0).SpoolNote = strNote
            dsJobList.aSpools.Item(0).SpoolRevision = strRevision
            dsJobList.aSpools.Item(0).SpoolDrawing = strDrawing
            dsJobList.aSpools.Item(0).SpoolIsHydroRequired = blnIsHydro
            dsJobList.aSpools.Item(0).SpoolHydroType = strHydroType
            dsJobList.aSpools.Item(0).SpoolIsSurfaceRequired = blnIsSurface
            dsJobList.aSpools.Item(0).SpoolSurfaceType = strSurfaceType
            dsJobList.aSpools.Item(0).SpoolIsPWHTRequired = blnIsPWHT
            dsJobList.aSpools.Item(0).SpoolPWHTType = strPWHTType
            dsJobList.aSpools.Item(0).SpoolCompletedDate = dtCompleteDate
            dsJobList.aSpools.Item(0).SpoolHasHistory = blnHasHistory
            dsJobList.aSpools.Item(0).SpoolIsVisualCheck = blnVisual
            ' The status id is assigned last, but the single Update call writes all changes
            ' together, so the order of these assignments does not matter.
            dsJobList.aSpools.Item(0).SpoolStatusID = lngStatusID

            daJobList.Update(dsJobList)
            dt.Commit()
            Return True

        Catch ex As Exception
            Return False

        Finally
            dsJobList.Dispose()
            dt.Dispose()
        End Try

    End Function

    'Job Parts
    Public Shared Function JobPartsGetBatchNo(ByVal lngJobPartID As Long) As String
        Dim mySQL As String
        Dim strValue As String = ""
        Dim myCommand As SqlClient.SqlCommand
        Dim myReader As SqlClient.SqlDataReader

        Try
            ' Reads one column straight from aJobParts with a parameterised command rather than
            ' the typed adapter. Returns an empty string when no row matches or any error occurs.
            mySQL = "SELECT JobPartBatchNumber FROM aJobParts WHERE JobPartID LIKE @ID"
            Using myConnection As New SqlClient.SqlConnection _
                (gConnectionString)
                myCommand = New SqlClient.SqlCommand(mySQL, myConnection)
                myConnection.Open()
                With myCommand
                    ' AddWithValue already sets the value from lngJobPartID; the trailing
                    ' assignment sets the same value again.
                    .Parameters.AddWithValue("@ID", lngJobPartID).Value = lngJobPartID
                End With
                myReader = myCommand.ExecuteReader

                ' If several rows match, each Read overwrites strValue, so the last row's value is
                ' returned; with no rows it stays empty.
                Do While myReader.Read
                    ' The column value is converted to String implicitly. A database null makes
                    ' the conversion throw, which is caught, and the function returns the value
                    ' held so far.
                    strValue = myReader(0)
                Loop

                ' The connection is closed by the Using block even when an exception means this
                ' line is never reached.
                myReader.Close()
            End Using

        Catch ex As Exception

        End Try

        Return strValue

    End Function
    Public Shared Function JobPartsGetHeatNo(ByVal lngJobPartID As Long) As String
        Dim mySQL As String
        Dim strValue As String = ""
        Dim myCommand As SqlClient.SqlCommand
        Dim myReader As SqlClient.SqlDataReader

        Try
            ' Same lookup as JobPartsGetBatchNo but for the heat number column. It returns an
            ' empty string on no row, a null value or any error.
            mySQL = "SELECT JobPartHeatNumber FROM aJobParts WHERE JobPartID LIKE @ID"
            Using myConnection As New SqlClient.SqlConnection _
                (gConnectionString)
                myCommand = New SqlClient.SqlCommand(mySQL, myConnection)
                myConnection.Open()
                With myCommand
                    .Parameters.AddWithValue("@ID", lngJobPartID).Value = lngJobPartID
                End With
                myReader = myCommand.ExecuteReader

                Do While myReader.Read
                    strValue = myReader(0)
                Loop

                myReader.Close()
            End Using

        Catch ex As Exception

        End Try

        Return strValue

    End Function
    Public Shared Function JobPartsGetHeatCert(ByVal lngJobPartID As Long) As String
        Dim mySQL As String
        Dim strValue As String = ""
        Dim myCommand As SqlClient.SqlCommand
        Dim myReader As SqlClient.SqlDataReader

        Try
            ' Same pattern again for the heat certificate column; the three lookups differ only in
            ' the selected column name.
            mySQL = "SELECT JobPartHeatCertificate FROM aJobParts WHERE JobPartID LIKE @ID"
            Using myConnection As New SqlClient.SqlConnection _
                (gConnectionString)
                myCommand = New SqlClient.SqlCommand(mySQL, myConnection)
                myConnection.Open()
                With myCommand
                    .Parameters.AddWithValue("@ID", lngJobPartID).Value = lngJobPartID
                End With
                myReader = myCommand.ExecuteReader

                Do While myReader.Read
                    strValue = myReader(0)
                Loop

                myReader.Close()
            End Using

        Catch ex As Exception

        End Try

        Return strValue

    End Function
    ''' <summary>
    ''' Stores a weld id in one of the five weld slots of a job part, chosen by intWeldNumber. For
    ''' example, intWeldNumber 3 with lngWeldID 42 sets JobPartWeld3 to 42 and leaves the other four
    ''' slots unchanged.
    ''' </summary>
    Public Shared Function JobPartsWeld(ByVal lngID As Long, ByVal lngWeldID As Long, ByVal intWeldNumber As Integer) As Boolean
        Dim dsJobList As ValtatiaGeneric.aJobPartsDataSet
        Dim daJobList As ValtatiaGeneric.aJobPartsDataAdapter
        Dim dt As New ValtatiaGeneric.DeklaritTransaction

        dsJobList = New ValtatiaGeneric.aJobPartsDataSet
        daJobList = New ValtatiaGeneric.aJobPartsDataAdapter

        Try

            daJobList.Fill(dsJobList, lngID)

            ' Numbers outside 1 to 5 match no Case, so no column changes, yet Update and Commit
            ' still run and the function returns True.
            Select Case intWeldNumber
                Case 1
                    dsJobList.aJobParts.Item(0).JobPartWeld1 = lngWeldID
                Case 2
                    dsJobList.aJobParts.Item(0).JobPartWeld2 = lngWeldID
                Case 3
                    dsJobList.aJobParts.Item(0).JobPartWeld3 = lngWeldID
                Case 4
                    dsJobList.aJobParts.Item(0).JobPartWeld4 = lngWeldID
                Case 5
                    dsJobList.aJobParts.Item(0).JobPartWeld5 = lngWeldID
            End Select


            daJobList.Update(dsJobList)
            dt.Commit()
            Return True

        Catch ex As Exception
            Return False

        Finally
            dsJobList.Dispose()
            dt.Dispose()
        End Try

    End Function
    ''' <summary>
    ''' Finds the PartID behind a job part by filling the typed table with lngJobPartID. It returns
    ''' 0 when no row is found or the load fails, so callers treat 0 as not found.
    ''' </summary>
    Public Shared Function JobPartsGetPartID(ByVal lngJobPartID As Long) As Long
        Dim ds As DataSet
        Dim lngPartID As Long = 0

        Try

            ds = New ValtatiaGeneric.aJobPartsDataSet
            Dim da As New ValtatiaGeneric.aJobPartsDataAdapter

            da.Fill(ds, lngJobPartID)

            If ds.Tables(0).Rows.Count > 0 Then
                ' PartID is read by name from the first row and converted to Long implicitly.
                lngPartID = ds.Tables(0).Rows(0)("PartID")
            End If

        Catch ex As Exception

        End Try

        Return lngPartID

    End Function
    Public Shared Function JobPartsGetDataset(ByVal lngJobID As Long, ByVal lngPartID As Long) As DataSet
        Dim dsPart As DataSet


        Try
            dsPart = New ValtatiaGeneric.avwJobPartsDataSet
            Dim daPart As New ValtatiaGeneric.avwJobPartsDataAdapter
            ' Filters the job-parts view by both job and part id. As with the other GetDataset
            ' methods, an exception is discarded and the created dataset is returned as it stands.
            daPart.Fill(dsPart, lngJobID, lngPartID)

        Catch ex As Exception

        End Try

        Return dsPart

    End Function
    ''' <summary>
    ''' Adds a job part with its heat, batch and dispatch data, five weld ids, spool, order and
    ''' invoice links and state flags, then saves and commits it.
    ''' </summary>
    Public Shared Function JobPartsInsert(ByVal lngPartID As Long, ByVal lngJobID As Long, ByVal strHeatNumber As String, ByVal strHeatCert As String, ByVal strHeatIndex As String, ByVal strBatchNumber As String, ByVal blnIsReceived As Boolean, ByVal blnIsCancelled As Boolean, ByVal strDispatchNumber As String, ByVal blnIsInStore As Boolean, ByVal lngWeldID1 As Long, ByVal lngWeldID2 As Long, ByVal lngWeldID3 As Long, ByVal lngWeldID4 As Long, ByVal lngWeldID5 As Long, ByVal blnIsOrdered As Boolean, ByVal blnIsInvoiced As Boolean, ByVal dblLength As Long, ByVal lngSpoolID As Long, ByVal blnClientSupply As Boolean, ByVal lngOrderID As Long, ByVal lngInvoiceID As Long) As Boolean
        Dim dsJobList As ValtatiaGeneric.aJobPartsDataSet
        Dim daJobList As ValtatiaGeneric.aJobPartsDataAdapter
        Dim dt As New ValtatiaGeneric.DeklaritTransaction

        dsJobList = New ValtatiaGeneric.aJobPartsDataSet
        daJobList = New ValtatiaGeneric.aJobPartsDataAdapter

        Try

            ' This call passes blnClientSupply before lngSpoolID, the reverse of this method's own
            ' parameter order. Check the positions against the generated row method whenever
            ' either list changes.
            dsJobList.aJobParts.AddaJobPartsRow(lngPartID, lngJobID, strHeatNumber, strHeatCert, strHeatIndex, strBatchNumber, blnIsReceived, blnIsCancelled, strDispatchNumber, blnIsInStore, lngWeldID1, lngWeldID2, lngWeldID3, lngWeldID4, lngWeldID5, blnIsOrdered, blnIsInvoiced, dblLength, blnClientSupply, lngSpoolID, lngOrderID, lngInvoiceID)

            daJobList.Update(dsJobList)
            dt.Commit()
            Return True

        Catch ex As Exception
            Return False

        Finally
            dsJobList.Dispose()
            dt.Dispose()
        End Try

    End Function
    ''' <summary>
    ''' Overwrites the listed columns of the job part found by lngID. The job link is not a
    ''' parameter, so the part stays on its job.
    ''' </summary>
    Public Shared Function JobPartsUpdate(ByVal lngID As Long, ByVal lngPartID As Long, ByVal strHeatNumber As String, ByVal strHeatCert As String, ByVal strHeatIndex As String, ByVal strBatchNumber As String, ByVal blnIsReceived As Boolean, ByVal blnIsCancelled As Boolean, ByVal strDispatchNumber As String, ByVal blnIsInStore As Boolean, ByVal lngWeldID1 As Long, ByVal lngWeldID2 As Long, ByVal lngWeldID3 As Long, ByVal lngWeldID4 As Long, ByVal lngWeldID5 As Long, ByVal blnIsOrdered As Boolean, ByVal blnIsInvoiced As Boolean, ByVal dblLength As Long, ByVal lngSpoolID As Long, ByVal blnClientSupply As Boolean, ByVal lngOrderID As Long, ByVal lngInvoiceID As Long) As Boolean
        Dim dsJobList As ValtatiaGeneric.aJobPartsDataSet
        Dim daJobList As ValtatiaGeneric.aJobPartsDataAdapter
        Dim dt As New ValtatiaGeneric.DeklaritTransaction

        dsJobList = New ValtatiaGeneric.aJobPartsDataSet
        daJobList = New ValtatiaGeneric.aJobPartsDataAdapter

        Try

            ' An unknown lngID leaves the table empty, so the Item(0) access below throws and the
            ' method returns False with nothing saved.
            daJobList.Fill(dsJobList, lngID)

            dsJobList.aJobParts.Item(0).PartID = lngPartID
            dsJobList.aJobParts.Item(0).JobPartHeatNumber = strHeatNumber
            dsJobList.aJobParts.Item(0).JobPartHeatCertificate = strHeatCert
            dsJobList.aJobParts.Item(0).JobPartCertificateIndex = strHeatIndex
            dsJobList.aJobParts.Item(0).JobPartBatchNumber = strBatchNumber
            dsJobList.aJobParts.Item(0).JobPartIsReceived = blnIsReceived
            dsJobList.aJobParts.Item(0).JobPartIsCancelled = blnIsCancelled
            dsJobList.aJobParts.Item(0).JobPartDispatchNumber = strDispatchNumber
            dsJobList.aJobParts.Item(0).JobPartIsStore = blnIsInStore
            dsJobList.aJobParts.Item(0).JobPartWeld1 = lngWeldID1
            dsJobList.aJobParts.Item(0).JobPartWeld2 = lngWeldID2
            dsJobList.aJobParts.Item(0).JobPartWeld3 = lngWeldID3
            dsJobList.aJobParts.Item(0).JobPartWeld4 = lngWeldID4
            dsJobList.aJobParts.Item(0).JobPartWeld5 = lngWeldID5
            dsJobList.aJobParts.Item(0).JobPartIsOrdered = blnIsOrdered
            dsJobList.aJobParts.Item(0).JobPartIsInvoiced = blnIsInvoiced
            dsJobList.aJobParts.Item(0).JobPartLength = dblLength
            dsJobList.aJobParts.Item(0).JobPartIsClientSupplied = blnClientSupply
            dsJobList.aJobParts.Item(0).JobPartSpoolID = lngSpoolID
            dsJobList.aJobParts.Item(0).JobPartOrderID = lngOrderID
            dsJobList.aJobParts.Item(0).JobPartInvoiceID = lngInvoiceID

            daJobList.Update(dsJobList)
            dt.Commit()
            Return True

        Catch ex As Exception
            Return False

        Finally
            dsJobList.Dispose()
            dt.Dispose()
        End Try

    End Function
    ''' <summary>
    ''' Deletes a job part through the typed adapter. It loads the row, marks it deleted, then lets
    ''' Update issue the delete, using the same Commit pattern as the inserts and updates.
    ''' </summary>
    Public Shared Function JobPartsDelete(ByVal lngID As Long) As Boolean
        Dim dsJobList As ValtatiaGeneric.aJobPartsDataSet
        Dim daJobList As ValtatiaGeneric.aJobPartsDataAdapter
        Dim dt As New ValtatiaGeneric.DeklaritTransaction

        dsJobList = New ValtatiaGeneric.aJobPartsDataSet
        daJobList = New ValtatiaGeneric.aJobPartsDataAdapter

        Try

            daJobList.Fill(dsJobList, lngID)
            ' Delete only marks the row; nothing reaches the database until Update runs. An
            ' unknown id throws here and the method returns False.
            dsJobList.aJobParts.Item(0).Delete()

            daJobList.Update(dsJobList)
            dt.Commit()
            Return True

        Catch ex As Exception
            Return False

        Finally
            dsJobList.Dispose()
            dt.Dispose()
        End Try
    End Function

    'Spool Tests
    Public Shared Function SpoolTestsCheck(ByVal lngSpoolID As Long, ByVal lngTestID As Long) As Long
        ' Returns the SpoolTestID of the first view row for the given spool and test, or 0 when
        ' there is none. A nonzero result therefore means a matching spool-test row exists.
        Dim dsPart As DataSet
        Dim lngID As Long

        Try
            dsPart = New ValtatiaGeneric.avwSpoolTestsDataSet
            Dim da As New ValtatiaGeneric.avwSpoolTestsDataAdapter
            da.Fill(dsPart, lngSpoolID, lngTestID)

            If dsPart.Tables(0).Rows.Count > 0 Then
                lngID = dsPart.Tables(0).Rows(0)("SpoolTestID")
            Else
                lngID = 0
            End If

        Catch ex As Exception

        End Try

        ' lngID is a Long and starts at 0, so a failed load also returns 0, the same result as no
        ' match.
        Return lngID

    End Function
    ''' <summary>
    ''' Returns the same spool-test view rows that SpoolTestsCheck inspects. Exceptions from Fill
    ''' are discarded and the created dataset is returned.
    ''' </summary>
    Public Shared Function SpoolTestsGetDataset(ByVal lngSpoolID As Long, ByVal lngTestID As Long) As DataSet
        Dim dsPart As DataSet


        Try
            dsPart = New ValtatiaGeneric.avwSpoolTestsDataSet
            Dim daPart As New ValtatiaGeneric.avwSpoolTestsDataAdapter
            daPart.Fill(dsPart, lngSpoolID, lngTestID)

        Catch ex As Exception

        End Try

        Return dsPart

    End Function

End Class
