' Shared data-access functions for NDT requests, order suppliers, job sections, administration
' parts and contact-user links. Each call creates its own datasets, adapters and connections, so
' no state is carried between calls. Most writes follow one sequence: create a
' DeklaritTransaction, fill a typed dataset by ID through its adapter or add a new row, change row
' 0, call the adapter's Update, then Commit. In that sequence any exception becomes a False
' return, and the Finally block disposes the dataset and transaction. The administration-parts
' writes use SqlClient directly, return their success flag as a Long and log failures through
' LogError. Most reads return a DataSet, or Nothing when the query throws.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win

Partial Public Class clsDatabaseFunctions

#Region " NDT Request "
    ''' <summary>
    ''' Update NDT request
    ''' </summary>
    ''' <param name="lngID">aNDTRequest.NDTRequestID</param>
    ''' <returns>Boolean - T/F</returns>
    ''' <remarks></remarks>
    Public Shared Function NDTRequestUpdate(ByVal lngID As Long) As Boolean
        ' Create Transaction
        Dim clsTransaction As New ValtatiaGeneric.DeklaritTransaction
        ' The transaction is created before the dataset and adapter. Commit is reached only after
        ' Update has run without throwing; on any failure Commit is skipped and the Finally block
        ' still disposes the transaction.
        Dim dtsRequest As New ValtatiaGeneric.aNDTRequestDataSet
        Dim adpRequest As New ValtatiaGeneric.aNDTRequestDataAdapter
        Dim SQL As String
        Dim dtsTemp As DataSet

        Try
            ' The request is inner-joined to its weld, spool, procedure, weld tests and tests. A
            ' weld with no aWeldTests row, or a test ID with no aTests row, therefore yields no
            ' rows and the method returns False. Only the welder and pass columns come through the
            ' outer join.
            SQL = "SELECT aNDTRequest.NDTRequestID, aWelds.WeldNumber, aSpools.SpoolNumber, aWelds.WeldDrawing, aWelds.WeldPart1Description, aProcedures.ProcedureDescription, " _
                & "xContacts.ContactCode, aPasses.PassDescription, aTests.TestDescription, aNDTRequest.NDTRequestComment, aSpools.JobID " _
                & "FROM aWeldTests " _
                & "INNER JOIN aNDTRequest INNER JOIN aWelds ON aNDTRequest.WeldID = aWelds.WeldID INNER JOIN " _
                & "aSpools ON aWelds.SpoolID = aSpools.SpoolID INNER JOIN " _
                & "aProcedures ON aWelds.WeldProcedureID = aProcedures.ProcedureID ON " _
                & "aWeldTests.WeldID = aWelds.WeldID INNER JOIN " _
                & "aTests ON aWeldTests.WeldTestTestID = aTests.TestID LEFT OUTER JOIN " _
                & "xContacts INNER JOIN aWeldEmployeeLink ON xContacts.ContactID = aWeldEmployeeLink.WeldEmployeeLinkEmployeeID INNER JOIN aPasses ON aWeldEmployeeLink.WeldEmployeeLinkPassID = aPasses.PassID ON aWelds.WeldID = aWeldEmployeeLink.WeldID " _
                & "WHERE (aNDTRequest.NDTRequestID = " & lngID & ") ORDER BY aWeldTests.WeldTestID, aWeldEmployeeLink.WeldEmployeeLinkID"

            ' Fill temp dataset
            dtsTemp = clsDatabaseFunctions.SQLExecuteDataset(SQL)

            ' Fill NDT request dataset
            adpRequest.Fill(dtsRequest, lngID)

            ' Update lables with no ID
            With dtsTemp.Tables(0).Rows(0)
                ' Only the first row of the query is read. A weld with several tests or welder
                ' passes gives several rows; the first is the weld's first test and first welder
                ' link. No rows makes Rows(0) throw, so the method returns False before anything
                ' is saved.
                dtsRequest.aNDTRequest(0).NDTRequestSpoolNo = CStr(.Item("SpoolNumber"))
                ' If the adapter found no request with this ID, indexing aNDTRequest(0) throws and
                ' the method returns False with nothing saved.
                dtsRequest.aNDTRequest(0).NDTRequestMaterial = CStr(.Item("WeldPart1Description"))
                dtsRequest.aNDTRequest(0).NDTRequestWPS = CStr(.Item("ProcedureDescription"))
                ' ContactCode and PassDescription come through the LEFT OUTER JOIN, so a weld with
                ' no aWeldEmployeeLink row gives DBNull here, which is written as an empty
                ' string.
                dtsRequest.aNDTRequest(0).NDTRequestWelderCode = .Item("ContactCode").ToString()
                dtsRequest.aNDTRequest(0).NDTRequestWeldPass = .Item("PassDescription").ToString()
                ' TestDescription goes through CStr, like the spool, material and procedure
                ' fields. A DBNull in any of these four makes CStr throw an InvalidCastException,
                ' so the request is left unsaved and False is returned.
                dtsRequest.aNDTRequest(0).NDTRequestNDTType = CStr(.Item("TestDescription"))
            End With

            ' Update
            adpRequest.Update(dtsRequest)

            ' Commit
            clsTransaction.Commit()

            ' True means both the adapter Update and the Commit completed. False carries no
            ' exception detail, so callers cannot tell a missing request from a failed save.
            Return True
        Catch ex As Exception
            Return False
        Finally
            ' Finally runs after either Return, so the dataset and transaction are disposed
            ' whether True or False comes back.
            dtsRequest.Dispose()
            clsTransaction.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Numeric fields (OD, WT, visual) are written only when they differ from the stored value.
    ''' String fields are written only when the argument is non-empty. Passing Nothing or ""
    ''' therefore keeps a stored string, but passing 0 for a number overwrites it. Example: stored
    ''' OD 12.5, dblOD 0 and strComment "" save OD 0 and keep the old comment. All changes go out in
    ''' one Update followed by Commit.
    ''' </summary>
    Public Shared Function NDTRequestUpdateFields(ByVal lngID As Long, ByVal dblOD As Double, ByVal dblWT As Double, ByVal strComment As String, ByVal strLocation As String, ByVal dblVisual As Double, ByVal strProductionTest As String, ByVal strCode As String, ByVal strType As String) As Boolean
        ' Create Transaction
        Dim clsTransaction As New ValtatiaGeneric.DeklaritTransaction
        Dim dtsRequest As New ValtatiaGeneric.aNDTRequestDataSet
        Dim adpRequest As New ValtatiaGeneric.aNDTRequestDataAdapter

        Try
            ' Fill dataset
            adpRequest.Fill(dtsRequest, lngID)

            ' OD
            If dtsRequest.Tables(0).Rows(0).Item("NDTRequestOD") <> dblOD Then
                dtsRequest.aNDTRequest(0).NDTRequestOD = dblOD
            End If

            ' WT
            If dtsRequest.Tables(0).Rows(0).Item("NDTRequestWT") <> dblWT Then
                dtsRequest.aNDTRequest(0).NDTRequestWT = dblWT
            End If

            ' Comment
            If Not String.IsNullOrEmpty(strComment) Then
                dtsRequest.aNDTRequest(0).NDTRequestComment = strComment
            End If

            ' Location
            If Not String.IsNullOrEmpty(strLocation) Then
                dtsRequest.aNDTRequest(0).NDTRequestLocation = strLocation
            End If

            ' Visual
            If dtsRequest.Tables(0).Rows(0).Item("NDTRequestVisual") <> dblVisual Then
                dtsRequest.aNDTRequest(0).NDTRequestVisual = dblVisual
            End If

            ' ProductionTest
            If Not String.IsNullOrEmpty(strProductionTest) Then
                dtsRequest.aNDTRequest(0).NDTRequestProductionTest = strProductionTest
            End If

            ' Code
            If Not String.IsNullOrEmpty(strCode) Then
                dtsRequest.aNDTRequest(0).NDTRequestCode = strCode
            End If

            ' Type
            If Not String.IsNullOrEmpty(strType) Then
                dtsRequest.aNDTRequest(0).NDTRequestType = strType
            End If

            ' Update
            adpRequest.Update(dtsRequest)

            ' Commit
            clsTransaction.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            dtsRequest.Dispose()
            clsTransaction.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Uses the same guarded writes as NDTRequestUpdateFields, limited to location, visual,
    ''' production test, code and type. OD, WT and the comment keep their stored values. Location is
    ''' set last here, but all changes go out in a single Update, so the order has no effect on the
    ''' saved row.
    ''' </summary>
    Public Shared Function NDTRequestUpdateDetails(ByVal lngID As Long, ByVal strLocation As String, ByVal dblVisual As Double, ByVal strProductionTest As String, ByVal strCode As String, ByVal strType As String) As Boolean
        ' Create Transaction
        Dim clsTransaction As New ValtatiaGeneric.DeklaritTransaction
        Dim dtsRequest As New ValtatiaGeneric.aNDTRequestDataSet
        Dim adpRequest As New ValtatiaGeneric.aNDTRequestDataAdapter

        Try
            ' Fill dataset
            adpRequest.Fill(dtsRequest, lngID)

            ' Visual
            If dtsRequest.Tables(0).Rows(0).Item("NDTRequestVisual") <> dblVisual Then
                dtsRequest.aNDTRequest(0).NDTRequestVisual = dblVisual
            End If

            ' ProductionTest
            If Not String.IsNullOrEmpty(strProductionTest) Then
                dtsRequest.aNDTRequest(0).NDTRequestProductionTest = strProductionTest
            End If

            ' Code
            If Not String.IsNullOrEmpty(strCode) Then
                dtsRequest.aNDTRequest(0).NDTRequestCode = strCode
            End If

            ' Type
            If Not String.IsNullOrEmpty(strType) Then
                dtsRequest.aNDTRequest(0).NDTRequestType = strType
            End If

            ' Location
            If Not String.IsNullOrEmpty(strLocation) Then
                dtsRequest.aNDTRequest(0).NDTRequestLocation = strLocation
            End If

            ' Update
            adpRequest.Update(dtsRequest)

            ' Commit
            clsTransaction.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            dtsRequest.Dispose()
            clsTransaction.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Mark NDT request cancelled
    ''' </summary>
    ''' <param name="lngID">aNDTRequest.NDTRequestID</param>
    ''' <returns>Boolean - T/F</returns>
    ''' <remarks></remarks>
    Public Shared Function NDTRequestCancelled(ByVal lngID As Long) As Boolean
        ' Create Transaction
        Dim clsTransaction As New ValtatiaGeneric.DeklaritTransaction
        ' The request is loaded by ID and only its cancelled flag is set; every other column keeps
        ' its stored value. Cancelling a request that is already cancelled still saves and returns
        ' True. An ID with no request makes aNDTRequest(0) throw, which returns False.
        Dim dtsRequest As New ValtatiaGeneric.aNDTRequestDataSet
        Dim adpRequest As New ValtatiaGeneric.aNDTRequestDataAdapter

        Try
            ' Fill dataset
            adpRequest.Fill(dtsRequest, lngID)

            dtsRequest.aNDTRequest(0).NDTRequestIsCancelled = True

            ' Update
            adpRequest.Update(dtsRequest)

            ' Commit
            clsTransaction.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            dtsRequest.Dispose()
            clsTransaction.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Delete NDT request
    ''' </summary>
    ''' <param name="lngID">aNDTRequest.NDTRequestID</param>
    ''' <returns>Boolean - T/F</returns>
    ''' <remarks></remarks>
    Public Shared Function NDTRequestDelete(ByVal lngID As Long) As Boolean
        ' Create Transaction
        Dim clsTransaction As New ValtatiaGeneric.DeklaritTransaction
        Dim dtsRequest As New ValtatiaGeneric.aNDTRequestDataSet
        ' Delete only marks the loaded row as deleted in the dataset; the row is removed from the
        ' database when the adapter's Update sends that change. An unknown ID fails at
        ' aNDTRequest(0) and returns False.
        Dim adpRequest As New ValtatiaGeneric.aNDTRequestDataAdapter

        Try
            ' Fill dataset
            adpRequest.Fill(dtsRequest, lngID)

            ' Delete
            dtsRequest.aNDTRequest(0).Delete()

            ' Update
            adpRequest.Update(dtsRequest)

            ' Commit
            clsTransaction.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            dtsRequest.Dispose()
            clsTransaction.Dispose()
        End Try
    End Function

#End Region

#Region " Order Suppliers "

    ''' <summary>
    ''' Both IDs are passed to the view adapter's Fill, and the filled typed dataset is returned as
    ''' a plain DataSet.
    ''' </summary>
    Public Shared Function OrderSuppliersGetDataset(ByVal lngOrderID As Long, ByVal lngSupplierID As Long) As DataSet
        Try
            ' The result is assigned before Fill. Nothing is returned when creating the dataset
            ' or filling it fails.
            OrderSuppliersGetDataset = New ValtatiaGeneric.avwOrderSuppliersDataSet
            ' The function's return variable is typed DataSet, so it is cast back to the typed
            ' dataset for the adapter's Fill.
            Dim adp As New ValtatiaGeneric.avwOrderSuppliersDataAdapter

            ' Fill dataset
            adp.Fill(CType(OrderSuppliersGetDataset, ValtatiaGeneric.avwOrderSuppliersDataSet), lngOrderID, lngSupplierID)
        Catch ex As Exception
            OrderSuppliersGetDataset = Nothing
        End Try
    End Function

    ''' <summary>
    ''' A new row built from the arguments is added to the empty dataset, so Update inserts it as a
    ''' new aOrderSuppliers record. No row ID is passed in and none is returned. Calling twice with
    ''' the same order and supplier adds two rows, because nothing here checks for an existing link.
    ''' </summary>
    Public Shared Function OrderSuppliersInsert(ByVal lngOrderID As Long, ByVal lngSupplierID As Long, ByVal blnIsPrimary As Boolean, ByVal strNote As String, ByVal blnIsEmailled As Boolean, ByVal dtEmailDate As Date, ByVal blnIsFollowup As Boolean, ByVal dtFollowupDate As Date) As Boolean
        ' Create Transaction
        Dim clsTransaction As New ValtatiaGeneric.DeklaritTransaction
        Dim dtsSuppliers As New ValtatiaGeneric.aOrderSuppliersDataSet
        Dim adpSuppliers As New ValtatiaGeneric.aOrderSuppliersDataAdapter

        Try
            ' Fill dataset
            dtsSuppliers.aOrderSuppliers.AddaOrderSuppliersRow(lngOrderID, lngSupplierID, blnIsPrimary, strNote, blnIsEmailled, dtEmailDate, blnIsFollowup, dtFollowupDate)

            ' Update
            adpSuppliers.Update(dtsSuppliers)

            ' Commit
            clsTransaction.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            dtsSuppliers.Dispose()
            clsTransaction.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' lngID selects the aOrderSuppliers row to change, and every listed column is overwritten
    ''' without a check, unlike the NDT update methods. A caller that only wants to change the note
    ''' must still pass the current supplier, flags and dates. The order the row belongs to is not
    ''' changed.
    ''' </summary>
    Public Shared Function OrderSuppliersUpdate(ByVal lngID As Long, ByVal lngSupplierID As Long, ByVal blnIsPrimary As Boolean, ByVal strNote As String, ByVal blnIsEmailled As Boolean, ByVal dtEmailDate As Date, ByVal blnIsFollowup As Boolean, ByVal dtFollowupDate As Date) As Boolean
        ' Create Transaction
        Dim clsTransaction As New ValtatiaGeneric.DeklaritTransaction
        Dim dtsSuppliers As New ValtatiaGeneric.aOrderSuppliersDataSet
        Dim adpSuppliers As New ValtatiaGeneric.aOrderSuppliersDataAdapter

        Try
            ' Fill dataset
            adpSuppliers.Fill(dtsSuppliers, lngID)

            ' Update
            dtsSuppliers.aOrderSuppliers(0).OrderSuppliersSupplierID = lngSupplierID
            dtsSuppliers.aOrderSuppliers(0).OrderSuppliersPrimary = blnIsPrimary
            dtsSuppliers.aOrderSuppliers(0).OrderSuppliersNote = strNote
            dtsSuppliers.aOrderSuppliers(0).OrderSuppliersIsEmailed = blnIsEmailled
            dtsSuppliers.aOrderSuppliers(0).OrderSuppliersEmailedDate = dtEmailDate
            dtsSuppliers.aOrderSuppliers(0).OrderSuppliersIsFollowup = blnIsFollowup
            dtsSuppliers.aOrderSuppliers(0).OrderSuppliersFollowupDate = dtFollowupDate

            ' Update
            adpSuppliers.Update(dtsSuppliers)

            ' Commit
            clsTransaction.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            dtsSuppliers.Dispose()
            clsTransaction.Dispose()
        End Try
    End Function

#End Region

#Region " Job Sections "

    ''' <summary>
    ''' Returns the section ID, description and select flag for one job. Any exception is swallowed,
    ''' and because the return variable was never assigned the function then returns Nothing.
    ''' </summary>
    Public Shared Function JobSectionsGetDataset(ByVal lngJobID As Long) As DataSet
        Try
            ' Create SQL statement
            Dim SQL As String = "SELECT JobSectionID, JobSectionDescription, JobSectionSelect " _
                              & "FROM aJobSections " _
                              & "WHERE(JobID = " & lngJobID & ")"

            ' Execute SQL statement
            JobSectionsGetDataset = SQLHelper.ExecuteDataSet(mdlStartUp.gConnectionString, CommandType.Text, SQL, Nothing)
        Catch ex As Exception
            ' Ignore
        End Try
    End Function

    ''' <summary>
    ''' Adds one aJobSections row for the job and saves it with the transaction sequence used by the
    ''' other inserts; the new section ID is not returned.
    ''' </summary>
    Public Shared Function JobSectionsInsert(ByVal lngJobID As Long, ByVal strDescription As String, ByVal blnSelect As Boolean) As Boolean
        ' Create Transaction
        Dim clsTransaction As New ValtatiaGeneric.DeklaritTransaction
        Dim dtsSuppliers As New ValtatiaGeneric.aJobSectionsDataSet
        Dim adpSuppliers As New ValtatiaGeneric.aJobSectionsDataAdapter

        Try
            ' Fill dataset
            dtsSuppliers.aJobSections.AddaJobSectionsRow(lngJobID, strDescription, blnSelect)

            ' Update
            adpSuppliers.Update(dtsSuppliers)

            ' Commit
            clsTransaction.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            dtsSuppliers.Dispose()
            clsTransaction.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' The description is kept when strDescription is Nothing or empty, but JobSectionSelect is
    ''' always written. A caller changing only the description must therefore pass the current
    ''' select value. Example: strDescription "" with blnSelect False keeps the text and clears the
    ''' flag.
    ''' </summary>
    Public Shared Function JobSectionsUpdate(ByVal lngID As Long, ByVal strDescription As String, ByVal blnSelect As Boolean) As Boolean
        ' Create Transaction
        Dim clsTransaction As New ValtatiaGeneric.DeklaritTransaction
        Dim dtsSuppliers As New ValtatiaGeneric.aJobSectionsDataSet
        Dim adpSuppliers As New ValtatiaGeneric.aJobSectionsDataAdapter

        Try
            ' Fill dataset
            adpSuppliers.Fill(dtsSuppliers, lngID)

            ' Update
            If Not String.IsNullOrEmpty(strDescription) Then
                dtsSuppliers.aJobSections(0).JobSectionDescription = strDescription
            End If
            dtsSuppliers.aJobSections(0).JobSectionSelect = blnSelect

            ' Update
            adpSuppliers.Update(dtsSuppliers)

            ' Commit
            clsTransaction.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            dtsSuppliers.Dispose()
            clsTransaction.Dispose()
        End Try
    End Function

#End Region

#Region " Administration Parts "

    ''' <summary>
    ''' Loads every administration part for one job, with the supplier, DD, heat and cost columns
    ''' the AdministrationParts form reads. On failure the error is logged and the function returns
    ''' Nothing, since its return variable is never assigned.
    ''' </summary>
    Public Shared Function AdministrationPartsGetDataset(ByVal lngJobID As Long) As DataSet
        Try
            ' Create SQL statement - *NOT* currently in use, the other select statement needs to be depending on serverity, ie; everything
            '                        is needed at some stage a select * is easiest, but I haven't changed the ones below yet, so it stays
            '                        until we have a final decision.
            Dim SQL As String = "SELECT AdministrationPartID, AdministrationPartDate, JobID, PartID, AdministrationPartQty, AdministrationPartOrderNo, AdministrationPartInvoiceNo, AdministrationPartIsReceived, AdministrationPartIsActive " _
                              & "FROM AdministrationParts WHERE(JobID = " & lngJobID & ")"

            ' Select statement for AdministrationParts Form
            SQL = "SELECT AdministrationPartID, AdministrationPartDate, AdministrationPartOrderNo, AdministrationPartInvoiceNo, AdministrationPartSupplierID, " _
                & "AdministrationPartDD, PartID, AdministrationPartHeatNo, AdministrationPartHeatCert, AdministrationPartQty, AdministrationPartAmount, " _
                & "AdministrationPartCostEx, AdministrationPartCostInc, AdministrationPartIsReceived, JobID, AdministrationPartIsActive " _
                & "FROM AdministrationParts WHERE(JobID = " & lngJobID & ")"

            ' Execute SQL statement
            AdministrationPartsGetDataset = SQLHelper.ExecuteDataSet(mdlStartUp.gConnectionString, CommandType.Text, SQL, Nothing)
        Catch ex As Exception
            ' The log line takes the form "[current time] AdministrationPartsGetDataset -
            ' message".
            LogError("[" & Now & "] AdministrationPartsGetDataset - " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists a job's parts with part number and description from aParts, sorted by description. The
    ''' inner join drops any AdministrationParts row whose PartID has no aParts match, so this can
    ''' return fewer rows than AdministrationPartsGetDataset for the same job.
    ''' </summary>
    Public Shared Function AdministrationPartsGetDatasetView(ByVal lngJobID As Long) As DataSet
        Try
            ' Create SQL statement
            Dim SQL As String = "SELECT AdministrationParts.AdministrationPartID, AdministrationParts.AdministrationPartDate, AdministrationParts.JobID, AdministrationParts.AdministrationPartOrderNo, " _
                                & "AdministrationParts.AdministrationPartInvoiceNo, aParts.PartDescription, aParts.PartNumber, AdministrationParts.AdministrationPartQty, " _
                                & "AdministrationParts.AdministrationPartIsActive, AdministrationParts.AdministrationPartIsReceived,AdministrationParts.PartID " _
                                & "FROM AdministrationParts INNER JOIN aParts ON AdministrationParts.PartID = aParts.PartID " _
                                & "WHERE (AdministrationParts.JobID = " & lngJobID & ") " _
                                & "ORDER BY aParts.PartDescription"

            ' Execute SQL statement
            AdministrationPartsGetDatasetView = SQLHelper.ExecuteDataSet(mdlStartUp.gConnectionString, CommandType.Text, SQL, Nothing)
        Catch ex As Exception
            LogError("[" & Now & "] AdministrationPartsGetDatasetView - " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Inserts one AdministrationParts row on its own connection with a parameterised command. The
    ''' SqlDataAdapter only holds the command: ExecuteNonQuery runs it at once, and no fill or
    ''' adapter update takes place. Any failure, including opening the connection, is logged and
    ''' sets the flag to False. The new row's ID is not returned, even though the result type is
    ''' Long.
    ''' </summary>
    Public Shared Function AdministrationPartsInsert(ByVal dtDate As DateTime, ByVal lngJobID As Long, ByVal lngPartID As Long, ByVal dblPartQty As Double, ByVal strOrderNo As String, _
                                                    ByVal strInvoiceNo As String, ByVal blnIsReceived As Boolean, ByVal blnIsActive As Boolean, ByVal lngSupplierID As Long, _
                                                    ByVal strDD As String, ByVal strHeatNo As String, ByVal strHeatCert As String, ByVal dblAmount As Double, _
                                                    ByVal dblCostEx As Double, ByVal dblCostInc As Double) As Long
        ' Create Connection
        Dim Cn As New SqlConnection(mdlStartUp.gConnectionString)
        ' Set up some variables
        Dim Cmd As SqlCommand
        Dim counter As Integer = 0
        Dim GoodToGo As Boolean = True

        Try
            ' Create DataAdapter
            Dim da As New SqlDataAdapter()

            ' Open Connection
            Cn.Open()

            ' Create Insert Command
            Cmd = New SqlCommand("INSERT INTO AdministrationParts (AdministrationPartDate, JobID, PartID, AdministrationPartQty, AdministrationPartOrderNo, " _
                                & "AdministrationPartInvoiceNo, AdministrationPartIsReceived, AdministrationPartIsActive, AdministrationPartSupplierID, AdministrationPartDD, " _
                                & "AdministrationPartHeatNo, AdministrationPartHeatCert, AdministrationPartAmount, AdministrationPartCostEx, AdministrationPartCostInc) " _
                                & "VALUES (@Val1, @Val2, @Val3, @Val4, @Val5, @Val6, @Val7, @Val8, @Val9, @Val10, @Val11, @Val12, @Val13, @Val14, @Val15)", Cn)

            ' The fifteen @Val parameters map in order onto the column list above, so a new column
            ' needs both a column name and a parameter at the same position. The Double quantity
            ' and money values are sent as Decimal parameters.
            With Cmd
                ' Add parameters to command object and give them values
                .Parameters.Add("@Val1", SqlDbType.DateTime, 8).Value = dtDate
                .Parameters.Add("@Val2", SqlDbType.BigInt, 8).Value = lngJobID
                .Parameters.Add("@Val3", SqlDbType.BigInt, 8).Value = lngPartID
                .Parameters.Add("@Val4", SqlDbType.Decimal, 10).Value = dblPartQty
                ' A string argument of Nothing leaves its parameter with no value, which SQL
                ' Server rejects as not supplied. The insert then fails, is logged and returns 0.
                .Parameters.Add("@Val5", SqlDbType.VarChar, 50).Value = strOrderNo
                .Parameters.Add("@Val6", SqlDbType.VarChar, 50).Value = strInvoiceNo
                .Parameters.Add("@Val7", SqlDbType.Bit, 1).Value = blnIsReceived
                .Parameters.Add("@Val8", SqlDbType.Bit, 1).Value = blnIsActive
                .Parameters.Add("@Val9", SqlDbType.BigInt, 8).Value = lngSupplierID
                .Parameters.Add("@Val10", SqlDbType.VarChar, 50).Value = strDD
                .Parameters.Add("@Val11", SqlDbType.VarChar, 50).Value = strHeatNo
                .Parameters.Add("@Val12", SqlDbType.VarChar, 50).Value = strHeatCert
                .Parameters.Add("@Val13", SqlDbType.Decimal, 10).Value = dblAmount
                .Parameters.Add("@Val14", SqlDbType.Decimal, 10).Value = dblCostEx
                .Parameters.Add("@Val15", SqlDbType.Decimal, 10).Value = dblCostInc
            End With
            da.InsertCommand = Cmd
            da.InsertCommand.ExecuteNonQuery()

        Catch ex As Exception
            LogError("[" & Now & "] AdministrationPartsInsert - " & ex.Message)
            GoodToGo = False
        End Try

        ' Close sits after the Try, so it runs on both success and failure; closing a connection
        ' whose Open failed does not throw.
        Cn.Close()
        ' The Boolean comparison is returned as a Long, so True arrives as -1. Failures return 0
        ' and are written to the error log.
        Return (GoodToGo = True)
    End Function

    ''' <summary>
    ''' Loads the row with SELECT * and lets SqlCommandBuilder derive the UPDATE from that query,
    ''' which needs the table's key among the selected columns. All fifteen columns are then
    ''' overwritten with the arguments. When no row has this ID nothing is written, yet the flag
    ''' stays True, so the result is -1 as for a real update.
    ''' </summary>
    Public Shared Function AdministrationPartsUpdate(ByVal lngID As Long, ByVal dtDate As DateTime, ByVal lngJobID As Long, ByVal lngPartID As Long, ByVal dblPartQty As Double, ByVal strOrderNo As String, _
                                                    ByVal strInvoiceNo As String, ByVal blnIsReceived As Boolean, ByVal blnIsActive As Boolean, ByVal lngSupplierID As Long, _
                                                    ByVal strDD As String, ByVal strHeatNo As String, ByVal strHeatCert As String, ByVal dblAmount As Double, _
                                                    ByVal dblCostEx As Double, ByVal dblCostInc As Double) As Long
        ' Create Connection
        Dim Cn As New SqlClient.SqlConnection
        Dim Dr As DataRow
        Dim Ds As New DataSet
        Dim Da As SqlDataAdapter
        Dim cb As SqlCommandBuilder

        Dim counter As Integer = 0
        Dim GoodToGo As Boolean = True

        Try
            Dim strSQL As String = "SELECT * FROM AdministrationParts WHERE AdministrationPartID = " & lngID

            ' Open Connection
            Cn.ConnectionString = mdlStartUp.gConnectionString
            Cn.Open()

            ' Create DataAdapter
            Da = New SqlDataAdapter(strSQL, Cn)
            ' Create Command Builder
            cb = New SqlCommandBuilder(Da)

            ' Filling under the name AdministrationParts makes Tables(0) and
            ' Tables("AdministrationParts") the same table. Da.Update uses that same name to find
            ' the changed row.
            Da.Fill(Ds, "AdministrationParts")

            If Ds.Tables(0).Rows.Count > 0 Then
                Ds.Tables("AdministrationParts").Rows(0).Item("AdministrationPartDate") = dtDate
                Ds.Tables("AdministrationParts").Rows(0).Item("JobID") = lngJobID
                Ds.Tables("AdministrationParts").Rows(0).Item("PartID") = lngPartID
                Ds.Tables("AdministrationParts").Rows(0).Item("AdministrationPartQty") = dblPartQty
                Ds.Tables("AdministrationParts").Rows(0).Item("AdministrationPartOrderNo") = strOrderNo
                Ds.Tables("AdministrationParts").Rows(0).Item("AdministrationPartInvoiceNo") = strInvoiceNo
                Ds.Tables("AdministrationParts").Rows(0).Item("AdministrationPartIsReceived") = blnIsReceived
                Ds.Tables("AdministrationParts").Rows(0).Item("AdministrationPartIsActive") = blnIsActive
                Ds.Tables("AdministrationParts").Rows(0).Item("AdministrationPartSupplierID") = lngSupplierID
                Ds.Tables("AdministrationParts").Rows(0).Item("AdministrationPartDD") = strDD
                Ds.Tables("AdministrationParts").Rows(0).Item("AdministrationPartHeatNo") = strHeatNo
                Ds.Tables("AdministrationParts").Rows(0).Item("AdministrationPartHeatCert") = strHeatCert
                Ds.Tables("AdministrationParts").Rows(0).Item("AdministrationPartAmount") = dblAmount
                Ds.Tables("AdministrationParts").Rows(0).Item("AdministrationPartCostEx") = dblCostEx
                Ds.Tables("AdministrationParts").Rows(0).Item("AdministrationPartCostInc") = dblCostInc

                Da.Update(Ds, "AdministrationParts")
            End If
            GoodToGo = True
        Catch ex As Exception
            LogError("[" & Now & "] AdministrationPartsUpdate - " & ex.Message)
            GoodToGo = False
        End Try

        Cn.Close()
        ' The comparison converts to Long as -1 for success and 0 for failure, matching
        ' AdministrationPartsInsert.
        Return (GoodToGo = True)

    End Function

    ''' <summary>
    ''' Deletes by ID with a single statement. ExecuteNonQuery reports rows affected, so True needs
    ''' exactly one deleted row. An ID with no row gives 0 and returns False, as does any exception.
    ''' </summary>
    Public Shared Function AdministrationPartsDelete(ByVal lngID As Long) As Boolean
        Try
            ' Create SQL statement
            Dim SQL As String = "DELETE FROM AdministrationParts WHERE (AdministrationPartID = " & lngID & ")"

            ' Execute statement
            If SQLHelper.ExecuteNonQuery(mdlStartUp.gConnectionString, CommandType.Text, SQL) = 1 Then Return True Else Return False
        Catch ex As Exception
            ' Return False
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Is Administration Part Received?
    ''' </summary>
    ''' <param name="lngID">AdministrationPartID</param>
    ''' <returns>Boolean - T/F</returns>
    ''' <remarks></remarks>
    Public Shared Function AdministrationPartscheckReceived(ByVal lngID As Long) As Boolean
        ' blnReceived starts False and changes only when a row is read. A missing part, a DBNull
        ' flag (CBool throws and the Catch swallows it) and a connection error therefore all
        ' return False, the same as a part not yet received. If several rows were read, the last
        ' one would decide.
        Dim blnReceived As Boolean = False
        Try
            Dim strSQL As String = "SELECT AdministrationPartIsReceived FROM AdministrationParts WHERE AdministrationPartID LIKE @ID"
            Using cmpSqlConnection As New SqlConnection(mdlStartUp.gConnectionString)
                Dim cmd As New SqlCommand(strSQL, cmpSqlConnection)

                cmpSqlConnection.Open()
                cmd.Parameters.AddWithValue("@ID", lngID).Value = lngID
                ' The reader is closed before the Using block ends, and the connection is then
                ' closed by the Using block's disposal.
                Dim returnValue As SqlDataReader = cmd.ExecuteReader
                While returnValue.Read
                    blnReceived = CBool(returnValue(0))
                End While

                returnValue.Close()
            End Using
        Catch ex As Exception
            ' Return False - Default False
        End Try

        Return blnReceived
    End Function

#End Region

#Region " ContactUserLink "

    ''' <summary>
    ''' The user ID arrives as a String and is converted with CLng, so a non-numeric value throws.
    ''' There is no Try here, so that exception and any Fill error reach the caller instead of
    ''' becoming Nothing.
    ''' </summary>
    Public Shared Function ContactUserGetDataset(ByVal lngUserID As String) As DataSet
        Dim dtsContact As New ValtatiaGeneric.avwContactUserDataSet
        Dim adpContactUser As New ValtatiaGeneric.avwContactUserDataAdapter()

        ' Fill dataset
        adpContactUser.Fill(dtsContact, CLng(lngUserID))

        Return dtsContact
    End Function
    ''' <summary>
    ''' Adds one contact-to-user link row and saves it with the transaction sequence. True is
    ''' returned only after both Update and Commit complete; nothing checks whether the same link
    ''' already exists.
    ''' </summary>
    Public Shared Function ContactUserInsert(ByVal lngContactID As Long, ByVal lngUserID As Long) As Boolean
        ' Create Transaction
        Dim clsTransaction As New ValtatiaGeneric.DeklaritTransaction
        Dim dtsContact As New ValtatiaGeneric.aContactUserLnkDataSet
        Dim adpContactUser As New ValtatiaGeneric.aContactUserLnkDataAdapter

        Try
            ' Fill dataset
            dtsContact.aContactUserLnk.AddaContactUserLnkRow(lngContactID, lngUserID)

            ' Update
            adpContactUser.Update(dtsContact)

            ' Commit
            clsTransaction.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            dtsContact.Dispose()
            clsTransaction.Dispose()
        End Try
    End Function

    Public Shared Function ContactUserUpdate(ByVal intUserID As Integer, ByVal strName As String, ByVal strPassword As String, _
                                             ByVal IsActive As Boolean, ByVal intPrivilegeID As Integer) As Boolean

    End Function

#End Region

End Class
