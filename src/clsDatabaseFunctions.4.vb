' Data-access helpers for employee procedures, part categories, parts, equipment, job tests and
' charge types, all held as shared functions of the class. Reads fill a typed data set through a
' typed adapter and hand it back or pick one value from its first row. Parts searching instead
' builds SQL text for SQLExecuteDataset, and the last charge-type order reads straight through
' SqlClient with gConnectionString. Writes create a DeklaritTransaction, change rows in a typed
' data set, call Update, then Commit. Failures reach callers as False, 0, -1, an empty string or
' Nothing, except in the two check functions, which rethrow.
Imports System.Data.SqlClient

Partial Public Class clsDatabaseFunctions

#Region "Employee Procedures Database Functions"

    ''' <summary>
    ''' Returns the first column of the first matching row, or 0 when there is none. If an exception
    ''' is caught, it is rethrown to the caller.
    ''' </summary>
    Public Shared Function EmployeeProceduresCheck(ByVal intContactID As Integer, ByVal intProcedureID As Integer) As Integer
        Try
            Dim objDataSet As DataSet
            Dim objDataAdapter As ValtatiaGeneric.avwcEmployeeProceduresDataAdapter
            objDataSet = New ValtatiaGeneric.avwcEmployeeProceduresDataSet
            objDataAdapter = New ValtatiaGeneric.avwcEmployeeProceduresDataAdapter
            objDataAdapter.Fill(objDataSet, intContactID, intProcedureID)
            If objDataSet.Tables(0).Rows.Count > 0 Then
                ' The cell is returned as an Object and converted to Integer on return, so a value
                ' that cannot convert raises an exception that goes to the Catch below.
                Return objDataSet.Tables(0).Rows(0)(0)
            Else
                Return 0
            End If
        Catch ex As System.Exception
            ' Throw without an operand rethrows the same exception and keeps its original stack
            ' trace.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Fills and returns the procedures view for one contact, passing the string argument to Fill
    ''' as given.
    ''' </summary>
    Public Shared Function EmployeeProceduresGetDataset(ByVal intContactID As String) As System.Data.DataSet
        Dim ds As DataSet = Nothing
        Try
            Dim da As ValtatiaGeneric.avwEmployeeProceduresDataAdapter
            ds = New ValtatiaGeneric.avwEmployeeProceduresDataSet
            da = New ValtatiaGeneric.avwEmployeeProceduresDataAdapter
            ' The data set is assigned before Fill runs, so if Fill throws, the caller still gets
            ' that data set, not Nothing. Nothing comes back only when constructing the data set
            ' or adapter fails.
            da.Fill(ds, intContactID)
        Catch ex As System.Exception
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Adds one procedure row for a contact and returns True once it is saved and committed, or
    ''' False on any exception.
    ''' </summary>
    Public Shared Function EmployeeProceduresInsert(ByVal intContactID As Integer, _
                                                    ByVal intProcedureID As Integer, _
                                                    ByVal dtExpiry As Date, _
                                                    ByVal blnIsExpired As Boolean) As Boolean
        Dim objTransactionScope As New ValtatiaGeneric.DeklaritTransaction
        Dim objDataSet As New ValtatiaGeneric.aEmployeeProceduresDataSet
        Dim objDataAdapter As New ValtatiaGeneric.aEmployeeProceduresDataAdapter

        Try
            ' The arguments must follow the typed row's column order. The new row is in the Added
            ' state, so the next Update sends it as an insert.
            objDataSet.aEmployeeProcedures.AddaEmployeeProceduresRow(intContactID, intProcedureID, dtExpiry, blnIsExpired)
            objDataAdapter.Update(objDataSet)
            ' Commit is reached only when Update succeeded. Any exception skips it and returns
            ' False.
            objTransactionScope.Commit()
            Return True
        Catch Exception As System.Exception
            Return False
        Finally
            ' Finally runs on both the True and the False path, so the data set and transaction
            ' are disposed on every exit.
            objDataSet.Dispose()
            objTransactionScope.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Loads the stored row by its ID, overwrites all four editable columns and saves it inside a
    ''' committed transaction.
    ''' </summary>
    Public Shared Function EmployeeProceduresUpdate(ByVal intID As Integer, _
                                                    ByVal intContactID As Integer, _
                                                    ByVal intProcedureID As Integer, _
                                                    ByVal dtExpiry As Date, _
                                                    ByVal blnIsExpired As Boolean) As Boolean
        Dim objTransactionScope As New ValtatiaGeneric.DeklaritTransaction
        Dim objDataSet As New ValtatiaGeneric.aEmployeeProceduresDataSet
        Dim objDataAdapter As New ValtatiaGeneric.aEmployeeProceduresDataAdapter

        Try
            objDataAdapter.Fill(objDataSet, intID)
            ' Index 0 assumes Fill found the row. When the ID matches nothing, this indexing
            ' throws and the method returns False without committing.
            objDataSet.aEmployeeProcedures(0).ContactID = intContactID
            objDataSet.aEmployeeProcedures(0).ProcedureID = intProcedureID
            objDataSet.aEmployeeProcedures(0).EmployeeProcedureExpireDate = dtExpiry
            objDataSet.aEmployeeProcedures(0).EmployeeProcedureIsExpired = blnIsExpired
            objDataAdapter.Update(objDataSet)

            objTransactionScope.Commit()
            Return True
        Catch Exception As System.Exception
            Return False
        Finally
            objDataSet.Dispose()
            objTransactionScope.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Changes only the expired flag of one stored row. Like the full update, an unknown ID makes
    ''' the row index throw, so the method returns False.
    ''' </summary>
    Public Shared Function EmployeeProceduresStatusUpdate(ByVal intID As Integer, _
                                                        ByVal blnIsExpired As Boolean) As Boolean
        Dim objTransactionScope As New ValtatiaGeneric.DeklaritTransaction
        Dim objDataSet As New ValtatiaGeneric.aEmployeeProceduresDataSet
        Dim objDataAdapter As New ValtatiaGeneric.aEmployeeProceduresDataAdapter

        Try
            objDataAdapter.Fill(objDataSet, intID)
            objDataSet.aEmployeeProcedures(0).EmployeeProcedureIsExpired = blnIsExpired
            objDataAdapter.Update(objDataSet)

            objTransactionScope.Commit()
            Return True
        Catch Exception As System.Exception
            Return False
        Finally
            objDataSet.Dispose()
            objTransactionScope.Dispose()
        End Try
    End Function

#End Region

#Region "Part Categories Database Functions"

    ''' <summary>
    ''' Looks up a category by description and returns the first column of the first match. With no
    ''' match, or when any exception is caught and ignored, it returns the initial 0.
    ''' </summary>
    Public Shared Function PartCategoryCheck(ByVal strDescription As String) As Integer

        Dim ds As DataSet
        Dim da As ValtatiaGeneric.avwPartCategoryCheckDataAdapter
        Dim intTemp As Integer = 0

        Try
            ds = New ValtatiaGeneric.avwPartCategoryCheckDataSet
            da = New ValtatiaGeneric.avwPartCategoryCheckDataAdapter

            da.Fill(ds, strDescription)
            ' If the implicit conversion of the cell fails, the exception is swallowed and intTemp
            ' keeps 0.
            If ds.Tables(0).Rows.Count > 0 Then intTemp = ds.Tables(0).Rows(0)(0)

        Catch ex As System.Exception

        End Try
        Return intTemp

    End Function

    ''' <summary>
    ''' Returns the categories view filtered by description. As with the other GetDataset functions,
    ''' a failing Fill still returns the created data set, and Nothing appears only if construction
    ''' fails.
    ''' </summary>
    Public Shared Function PartCategoryGetDataset(ByVal strDescription As String) As System.Data.DataSet
        Dim ds As DataSet = Nothing
        Try
            Dim da As ValtatiaGeneric.avwPartCategoriesDataAdapter
            ds = New ValtatiaGeneric.avwPartCategoriesDataSet
            da = New ValtatiaGeneric.avwPartCategoriesDataAdapter
            da.Fill(ds, strDescription)
        Catch ex As System.Exception
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Inserts one category row from the description alone and returns True after Commit, or False
    ''' on any exception.
    ''' </summary>
    Public Shared Function PartCategoryInsert(ByVal strDescription As String) As Boolean
        Dim objTransactionScope As New ValtatiaGeneric.DeklaritTransaction
        Dim objDataSet As New ValtatiaGeneric.aPartCategoriesDataSet
        Dim objDataAdapter As New ValtatiaGeneric.aPartCategoriesDataAdapter

        Try
            objDataSet.aPartCategories.AddaPartCategoriesRow(strDescription)
            objDataAdapter.Update(objDataSet)

            objTransactionScope.Commit()
            Return True
        Catch Exception As System.Exception
            Return False
        Finally
            objDataSet.Dispose()
            objTransactionScope.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Loads one category by ID and replaces only its description. An ID with no row throws at the
    ''' index and yields False.
    ''' </summary>
    Public Shared Function PartCategoryUpdate(ByVal intID As Integer, _
                                            ByVal strDescription As String) As Boolean
        Dim objTransactionScope As New ValtatiaGeneric.DeklaritTransaction
        Dim objDataSet As New ValtatiaGeneric.aPartCategoriesDataSet
        Dim objDataAdapter As New ValtatiaGeneric.aPartCategoriesDataAdapter

        Try
            objDataAdapter.Fill(objDataSet, intID)
            objDataSet.aPartCategories(0).PartCategoryDescription = strDescription
            objDataAdapter.Update(objDataSet)

            objTransactionScope.Commit()
            Return True
        Catch Exception As System.Exception
            Return False
        Finally
            objDataSet.Dispose()
            objTransactionScope.Dispose()
        End Try
    End Function

#End Region

#Region "Part Database Functions"

    ''' <summary>
    ''' The data set is created outside the Try, so this never returns Nothing. After a failed Fill
    ''' it holds whatever rows were read, possibly none.
    ''' </summary>
    Public Shared Function PartsGetDatasetAll(ByVal lngPartID As Long) As System.Data.DataSet
        Dim objDataAdapter As ValtatiaGeneric.aPartsDataAdapter
        Dim objDataSet As New ValtatiaGeneric.aPartsDataSet
        objDataAdapter = New ValtatiaGeneric.aPartsDataAdapter

        Try
            objDataAdapter.Fill(objDataSet, lngPartID)
        Catch ex As System.Exception
        End Try
        Return objDataSet
    End Function

    ''' <summary>
    ''' Returns the PartNumber column of the part with this ID. It returns an empty string when no
    ''' row is found or any exception is caught.
    ''' </summary>
    Public Shared Function PartsGetDescription(ByVal lngPartID As Long) As String
        Dim objDataAdapter As ValtatiaGeneric.aPartsDataAdapter
        Dim objDataSet As New ValtatiaGeneric.aPartsDataSet
        objDataAdapter = New ValtatiaGeneric.aPartsDataAdapter
        Dim strDescription As String = ""

        Try
            objDataAdapter.Fill(objDataSet, lngPartID)
            ' The column is read by name, so a data set without a PartNumber column throws here,
            ' and the caught exception leaves the empty string.
            If objDataSet.Tables(0).Rows.Count > 0 Then strDescription = objDataSet.Tables(0).Rows(0)("PartNumber")
        Catch ex As System.Exception
        End Try
        Return strDescription
    End Function

    ''' <summary>
    ''' Behaves like EmployeeProceduresCheck: first column of the first match, otherwise 0. A caught
    ''' exception is rethrown to the caller.
    ''' </summary>
    Public Shared Function PartsCheckNumber(ByVal strNumber As String) As Integer
        Try
            Dim ds As DataSet
            Dim da As ValtatiaGeneric.avwPartCheckNumberDataAdapter
            ds = New ValtatiaGeneric.avwPartCheckNumberDataSet
            da = New ValtatiaGeneric.avwPartCheckNumberDataAdapter
            da.Fill(ds, strNumber)
            If ds.Tables(0).Rows.Count > 0 Then
                ' The same implicit Object-to-Integer conversion as the procedure check applies. A
                ' conversion failure is rethrown to the caller.
                Return ds.Tables(0).Rows(0)(0)
            Else
                Return 0
            End If
        Catch ex As System.Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Searches active parts by number prefix and description prefix, with an optional category
    ''' filter, and orders them by category description. Returns Nothing if any exception is caught.
    ''' </summary>
    Public Shared Function PartsGetDataset(ByVal strDescription As String, ByVal strNumber As String, ByVal intCategoryID As Integer) As System.Data.DataSet
        Dim strQuery As String
        Try
            ' Only a positive category ID adds the PartCategoryID condition. Zero or a negative
            ' value searches every category.
            If intCategoryID > 0 Then
                ' Each text value has every single quote doubled, then gets a trailing % for a
                ' prefix match. For example, number AB'1 becomes LIKE 'AB''1%'. An empty string
                ' gives LIKE '%', which matches every non-NULL value of that column.
                strQuery = "SELECT aParts.PartID, aParts.PartNumber, aParts.PartDescription, aPartCategories.PartCategoryDescription, aParts.PartSubCategory1, aParts.PartSubCategory2 FROM aParts INNER JOIN aPartCategories ON aParts.PartCategoryID = aPartCategories.PartCategoryID WHERE(aParts.PartIsActive = 1) AND (aParts.PartNumber LIKE '" & Replace(strNumber, "'", "''") & "%') AND (aParts.PartDescription LIKE '" & Replace(strDescription, "'", "''") & "%') AND (aParts.PartCategoryID = " & intCategoryID & ") ORDER BY aPartCategories.PartCategoryDescription"
            Else
                strQuery = "SELECT aParts.PartID, aParts.PartNumber, aParts.PartDescription, aPartCategories.PartCategoryDescription, aParts.PartSubCategory1, aParts.PartSubCategory2 FROM aParts INNER JOIN aPartCategories ON aParts.PartCategoryID = aPartCategories.PartCategoryID WHERE(aParts.PartIsActive = 1) AND (aParts.PartNumber LIKE '" & Replace(strNumber, "'", "''") & "%') AND (aParts.PartDescription LIKE '" & Replace(strDescription, "'", "''") & "%') ORDER BY aPartCategories.PartCategoryDescription"
            End If
            ' The finished SQL text goes to SQLExecuteDataset, and its result is returned
            ' unchanged.
            Return SQLExecuteDataset(strQuery)
        Catch ex As System.Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Inserts a full part row from all the given fields and returns True after Commit, or False on
    ''' any exception.
    ''' </summary>
    Public Shared Function PartsInsert(ByVal strNumber As String, _
                                       ByVal strName As String, _
                                       ByVal strDescription As String, _
                                       ByVal blnIsActive As Boolean, _
                                       ByVal dblPrice As Double, _
                                       ByVal dtDate As Date, _
                                       ByVal strMYOBNo As String, _
                                       ByVal dblQuanity As Double, _
                                       ByVal strMainCat As String, _
                                       ByVal strSubCat1 As String, _
                                       ByVal strSubCat2 As String, _
                                       ByVal strSubCat3 As String, _
                                       ByVal strSubCat4 As String, _
                                       ByVal strSubCat5 As String, _
                                       ByVal blnBatchReq As Boolean, _
                                       ByVal blnHeatReq As Boolean, _
                                       ByVal intCategoryID As Integer, _
                                       ByVal lngMeasureUnit As Long) As Boolean

        Dim objTransactionScope As New ValtatiaGeneric.DeklaritTransaction
        Dim objDataSet As New ValtatiaGeneric.aPartsDataSet
        Dim objDataAdapter As New ValtatiaGeneric.aPartsDataAdapter

        Try
            ' The arguments map to the typed row's columns by position, so the order here must
            ' match the aParts column order of the typed data set.
            objDataSet.aParts.AddaPartsRow(strNumber, strName, strDescription, blnIsActive, dblPrice, dtDate, strMYOBNo, dblQuanity, strMainCat, strSubCat1, strSubCat2, strSubCat3, strSubCat4, strSubCat5, blnBatchReq, blnHeatReq, 0, intCategoryID, lngMeasureUnit)
            objDataAdapter.Update(objDataSet)

            objTransactionScope.Commit()
            Return True
        Catch Exception As System.Exception
            Return False
        Finally
            objDataSet.Dispose()
            objTransactionScope.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Loads the part by ID, overwrites every editable column with the arguments and saves inside a
    ''' committed transaction.
    ''' </summary>
    Public Shared Function PartsUpdate(ByVal intID As Integer, _
                                       ByVal strNumber As String, _
                                       ByVal strName As String, _
                                       ByVal strDescription As String, _
                                       ByVal blnIsActive As Boolean, _
                                       ByVal dblPrice As Double, _
                                       ByVal dtDate As Date, _
                                       ByVal strMYOBNo As String, _
                                       ByVal dblQuanity As Double, _
                                       ByVal strMainCat As String, _
                                       ByVal strSubCat1 As String, _
                                       ByVal strSubCat2 As String, _
                                       ByVal strSubCat3 As String, _
                                       ByVal strSubCat4 As String, _
                                       ByVal strSubCat5 As String, _
                                       ByVal blnBatchReq As Boolean, _
                                       ByVal blnHeatReq As Boolean, _
                                       ByVal intCategoryID As Integer, _
                                       ByVal lngMeasureUnit As Long) As Boolean

        Dim objTransactionScope As New ValtatiaGeneric.DeklaritTransaction
        Dim objDataSet As New ValtatiaGeneric.aPartsDataSet
        Dim objDataAdapter As New ValtatiaGeneric.aPartsDataAdapter

        Try
            ' When the ID matches no part, the first index below throws, none of the assignments
            ' happen and the method returns False.
            objDataAdapter.Fill(objDataSet, intID)
            objDataSet.aParts(0).PartNumber = strNumber
            objDataSet.aParts(0).PartName = strName
            objDataSet.aParts(0).PartDescription = strDescription
            objDataSet.aParts(0).PartIsActive = blnIsActive
            objDataSet.aParts(0).PartLastPurchasePrice = dblPrice
            objDataSet.aParts(0).PartLastPurchaseDate = dtDate
            objDataSet.aParts(0).PartMYOBNumber = strMYOBNo
            objDataSet.aParts(0).PartQuantityOnHand = dblQuanity

            objDataSet.aParts(0).PartMainCategory = strMainCat
            objDataSet.aParts(0).PartSubCategory1 = strSubCat1
            objDataSet.aParts(0).PartSubCategory2 = strSubCat2
            objDataSet.aParts(0).PartSubCategory3 = strSubCat3
            objDataSet.aParts(0).PartSubCategory4 = strSubCat4
            objDataSet.aParts(0).PartSubCategory5 = strSubCat5

            objDataSet.aParts(0).PartBatchNumberRequired = blnBatchReq
            objDataSet.aParts(0).PartHeatCertRequired = blnHeatReq

            objDataSet.aParts(0).PartCategoryID = intCategoryID
            objDataSet.aParts(0).MeasureUnitID = lngMeasureUnit
            ' A single Update call sends all the column changes made above as one modification of
            ' that row.
            objDataAdapter.Update(objDataSet)

            objTransactionScope.Commit()
            Return True
        Catch Exception As System.Exception
            Return False
        Finally
            objDataSet.Dispose()
            objTransactionScope.Dispose()
        End Try
    End Function

#End Region

#Region "Equipment Database Functions"

    Public Shared Function EquipmentCheckCode(ByVal strNumber As String) As Integer
    End Function

    ''' <summary>
    ''' Returns the equipment view filtered by code, description and the active flag. A failed Fill
    ''' still returns the created data set.
    ''' </summary>
    Public Shared Function EquipmentGetDataset(ByVal strCode As String, ByVal strDescription As String, ByVal blnIsActive As Boolean) As System.Data.DataSet
        Dim objDs As DataSet = Nothing
        Try
            Dim objda As ValtatiaGeneric.avwEquipmentDataAdapter
            objDs = New ValtatiaGeneric.avwEquipmentDataSet
            objda = New ValtatiaGeneric.avwEquipmentDataAdapter
            objda.Fill(objDs, strCode, strDescription, blnIsActive)
        Catch ex As System.Exception
        End Try
        Return objDs

    End Function

    ''' <summary>
    ''' Inserts one equipment row with code, description, active flag and rate, and returns True
    ''' only after Commit.
    ''' </summary>
    Public Shared Function EquipmentInsert(ByVal strCode As String, _
                                           ByVal strDescription As String, _
                                           ByVal blnIsActive As Boolean, _
                                           ByVal dblRate As Double) As Boolean

        Dim objTransactionScope As New ValtatiaGeneric.DeklaritTransaction
        Dim objDataSet As New ValtatiaGeneric.aEquipmentDataSet
        Dim objDataAdapter As New ValtatiaGeneric.aEquipmentDataAdapter

        Try
            objDataSet.aEquipment.AddaEquipmentRow(strCode, strDescription, blnIsActive, dblRate)
            objDataAdapter.Update(objDataSet)

            objTransactionScope.Commit()
            Return True
        Catch Exception As System.Exception
            Return False
        Finally
            objDataSet.Dispose()
            objTransactionScope.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Loads equipment by ID and overwrites code, description, active flag and rate. A missing ID
    ''' throws at the index and gives False.
    ''' </summary>
    Public Shared Function EquipmentUpdate(ByVal intID As Integer, _
                                            ByVal strCode As String, _
                                           ByVal strDescription As String, _
                                           ByVal blnIsActive As Boolean, _
                                           ByVal dblRate As Double) As Boolean

        Dim objTransactionScope As New ValtatiaGeneric.DeklaritTransaction
        Dim objDataSet As New ValtatiaGeneric.aEquipmentDataSet
        Dim objDataAdapter As New ValtatiaGeneric.aEquipmentDataAdapter

        Try
            objDataAdapter.Fill(objDataSet, intID)
            objDataSet.aEquipment(0).EquipmentCode = strCode
            objDataSet.aEquipment(0).EquipmentDescription = strDescription
            objDataSet.aEquipment(0).EquipmentIsActive = blnIsActive
            objDataSet.aEquipment(0).EquipmentRate = dblRate
            objDataAdapter.Update(objDataSet)

            objTransactionScope.Commit()
            Return True
        Catch Exception As System.Exception
            Return False
        Finally
            objDataSet.Dispose()
            objTransactionScope.Dispose()
        End Try
    End Function

#End Region

#Region "Job Tests Database Functions"

    ''' <summary>
    ''' Returns the stored percentage for a job and test, and writes the row's ID back through the
    ''' ByRef intID. The result has three cases: a found row, -1 for no row, and 0 when the job ID
    ''' is not positive.
    ''' </summary>
    Public Shared Function JobTestsGetPercentage(ByRef intID As Long, ByVal lngJobID As Long, ByVal lngTestID As Long) As Double
        Dim dblPercentage As Double = 0
        Try
            Dim ds As DataSet
            Dim da As ValtatiaGeneric.avwJobTestsDataAdapter
            ' With a job ID of 0 or less, nothing is queried, intID is left as the caller passed
            ' it and the result stays 0.
            If lngJobID > 0 Then
                ds = New ValtatiaGeneric.avwJobTestsDataSet
                da = New ValtatiaGeneric.avwJobTestsDataAdapter
                da.Fill(ds, lngJobID, lngTestID)
                If ds.Tables(0).Rows.Count > 0 Then
                    ' Column 0 of the first row goes to intID and column 1 becomes the percentage.
                    ' For a row (15, 62.5) the caller gets intID 15 and a return of 62.5.
                    intID = ds.Tables(0).Rows(0)(0)
                    dblPercentage = ds.Tables(0).Rows(0)(1)
                Else
                    ' -1 in both outputs marks a missing job test, which keeps it apart from a
                    ' real percentage of 0.
                    dblPercentage = -1
                    intID = -1
                End If
            End If
        Catch ex As System.Exception
        End Try
        ' Any caught exception is ignored. The result is then whatever dblPercentage held at that
        ' moment, which is 0 if the failure came before either assignment.
        Return dblPercentage
    End Function

    ''' <summary>
    ''' Adds one job-test row with its percentage and returns True after Commit, or False on any
    ''' exception.
    ''' </summary>
    Public Shared Function JobTestsInsert(ByVal intJobID As Integer, ByVal intTestID As Integer, ByVal dblPercentage As Double) As Boolean
        Dim objTransactionScope As New ValtatiaGeneric.DeklaritTransaction
        Dim objDataSet As New ValtatiaGeneric.aJobTestsDataSet
        Dim objDataAdapter As New ValtatiaGeneric.aJobTestsDataAdapter
        Try
            objDataSet.aJobTests.AddaJobTestsRow(intJobID, intTestID, dblPercentage)
            objDataAdapter.Update(objDataSet)

            objTransactionScope.Commit()
            Return True
        Catch Exception As System.Exception
            Return False
        Finally
            objDataSet.Dispose()
            objTransactionScope.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Loads a job test by ID and overwrites job, test and percentage. A missing ID throws at the
    ''' index and returns False.
    ''' </summary>
    Public Shared Function JobTestsUpdate(ByVal intID As Integer, ByVal intJobID As Integer, ByVal intTestID As Integer, ByVal dblPercentage As Double) As Boolean
        Dim objTransactionScope As New ValtatiaGeneric.DeklaritTransaction
        Dim objDataSet As New ValtatiaGeneric.aJobTestsDataSet
        Dim objDataAdapter As New ValtatiaGeneric.aJobTestsDataAdapter
        Try
            ' Fill with the row ID is what gives the adapter an existing row to modify, rather
            ' than a new one to insert.
            objDataAdapter.Fill(objDataSet, intID)
            objDataSet.aJobTests(0).JobID = intJobID
            objDataSet.aJobTests(0).TestID = intTestID
            objDataSet.aJobTests(0).JobTestPercentage = dblPercentage
            objDataAdapter.Update(objDataSet)

            objTransactionScope.Commit()
            Return True
        Catch Exception As System.Exception
            Return False
        Finally
            objDataSet.Dispose()
            objTransactionScope.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Deletes one job test by ID and returns True after Commit. A missing row throws at the index,
    ''' so the method returns False.
    ''' </summary>
    Public Shared Function JobTestsDelete(ByVal intID As Integer) As Boolean
        Dim objTransactionScope As New ValtatiaGeneric.DeklaritTransaction
        Dim objDataSet As New ValtatiaGeneric.aJobTestsDataSet
        Dim objDataAdapter As New ValtatiaGeneric.aJobTestsDataAdapter
        Try
            objDataAdapter.Fill(objDataSet, intID)
            ' Delete only marks the loaded row as Deleted in the data set. Nothing is removed from
            ' the database until Update runs.
            objDataSet.aJobTests(0).Delete()
            ' Update sees the Deleted state and sends a delete for that row.
            objDataAdapter.Update(objDataSet)

            objTransactionScope.Commit()
            Return True
        Catch Exception As System.Exception
            Return False
        Finally
            objDataSet.Dispose()
            objTransactionScope.Dispose()
        End Try
    End Function

#End Region

#Region "Charge Type Database Functions"

    ''' <summary>
    ''' Returns the highest ChargeTypeOrder in groups matching strType, or 0 when none match or any
    ''' exception is caught.
    ''' </summary>
    Public Shared Function ChargeTypeGetLastOrder(ByVal strType As String) As Integer
        ' The Long is converted to the Integer return type on Return, so a stored order beyond
        ' Integer range fails at that point.
        Dim intOrder As Long = 0
        Try
            ' The query sorts descending and keeps TOP (1), so at most one row comes back, and
            ' that row holds the largest order. Because the group is compared with LIKE, wildcard
            ' characters in strType widen the match.
            Dim strQuery As String = "SELECT TOP (1) ChargeTypeOrder FROM aChargeType WHERE (ChargeTypeGroup LIKE @Type) ORDER BY ChargeTypeOrder DESC"
            ' The Using block closes the connection when it ends, even if an exception leaves the
            ' block.
            Using objConnection As New SqlConnection(gConnectionString)

                Dim objCommand As New SqlCommand(strQuery, objConnection)
                objConnection.Open()
                With objCommand.Parameters
                    ' The value is bound as a parameter, not pasted into the SQL text. Assigning
                    ' Value again sets the same value AddWithValue already gave it.
                    .AddWithValue("@Type", strType).Value = strType
                End With
                Dim objReader As SqlDataReader = objCommand.ExecuteReader
                ' With TOP (1) the loop runs at most once. If no row is returned, intOrder stays
                ' 0.
                While objReader.Read
                    intOrder = objReader(0)
                End While
                objReader.Close()
            End Using
        Catch ex As System.Exception
        End Try
        Return intOrder
    End Function

    ''' <summary>
    ''' Finds a charge type by description and category and returns its ID. Failing that, it treats
    ''' the description as an ID and checks that such a row exists.
    ''' </summary>
    Public Shared Function ChargeTypeCheck(ByVal strDescription As String, ByVal strCategory As String) As Integer
        Dim ds As DataSet
        Dim da As ValtatiaGeneric.avwChargeTypeDataAdapter
        Dim intID As Integer
        Try
            ds = New ValtatiaGeneric.avwChargeTypeDataSet
            da = New ValtatiaGeneric.avwChargeTypeDataAdapter
            ' A match here returns the first column of the first row, and the fallback below is
            ' skipped.
            da.Fill(ds, strDescription, strCategory)
            If ds.Tables(0).Rows.Count > 0 Then
                intID = ds.Tables(0).Rows(0)(0)
            Else
                Dim drt As DataSet
                Dim drta As ValtatiaGeneric.aChargeTypeDataAdapter
                drt = New ValtatiaGeneric.aChargeTypeDataSet
                drta = New ValtatiaGeneric.aChargeTypeDataAdapter
                ' CInt throws on text that is not numeric, such as "Labour". The Catch then leaves
                ' intID at its default 0. For "12", the row with ID 12 is looked up.
                drta.Fill(drt, CInt(strDescription))
                If drt.Tables(0).Rows.Count > 0 Then
                    intID = CInt(strDescription)
                Else
                    ' -1 means the text was numeric but no charge type has that ID. 0 means a
                    ' conversion failure or another caught exception.
                    intID = -1
                End If
            End If
        Catch ex As System.Exception
        End Try
        ' Callers must tell three outcomes apart: a positive ID, -1 for no such numeric ID, and 0
        ' for an error or non-numeric text with no description match.
        Return intID
    End Function

    ''' <summary>
    ''' Returns the charge type view filtered by description and category. A failed Fill still
    ''' returns the created data set, not Nothing.
    ''' </summary>
    Public Shared Function ChargeTypeGetDataset(ByVal strDescription As String, ByVal strCategory As String) As DataSet
        Dim ds As DataSet = Nothing
        Try
            Dim da As ValtatiaGeneric.avwChargeTypeDataAdapter
            ds = New ValtatiaGeneric.avwChargeTypeDataSet
            da = New ValtatiaGeneric.avwChargeTypeDataAdapter
            da.Fill(ds, strDescription, strCategory)
        Catch ex As System.Exception
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Inserts a charge type with both rates, group, order and category, and returns True after
    ''' Commit, or False on any exception.
    ''' </summary>
    Public Shared Function ChargeTypeInsert(ByVal strDescription As String, ByVal dblRate As Double, ByVal dblHyRate As Double, ByVal strGroup As String, ByVal intOrder As Integer, ByVal strCategory As String) As Boolean
        Dim objTransactionScope As New ValtatiaGeneric.DeklaritTransaction
        Dim objDataSet As New ValtatiaGeneric.aChargeTypeDataSet
        Dim objDataAdapter As New ValtatiaGeneric.aChargeTypeDataAdapter
        Try
            ' The order value is taken as given. ChargeTypeGetLastOrder can supply the current
            ' highest order in a group.
            objDataSet.aChargeType.AddaChargeTypeRow(strDescription, dblRate, dblHyRate, strGroup, intOrder, strCategory)
            objDataAdapter.Update(objDataSet)
            objTransactionScope.Commit()
            Return True
        Catch ex As System.Exception
            Return False
        Finally
            objDataSet.Dispose()
            objTransactionScope.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Loads one charge type by ID and saves it inside a committed transaction. A missing ID throws
    ''' at the index and returns False.
    ''' </summary>
    Public Shared Function ChargeTypeUpdate(ByVal intChargeID As Integer, ByVal strDescription As String, ByVal dblRate As Double, ByVal dblHyRate As Double, ByVal strGroup As String, ByVal intOrder As Integer) As Boolean
        Dim objTransactionScope As New ValtatiaGeneric.DeklaritTransaction
        Dim objDataSet As New ValtatiaGeneric.aChargeTypeDataSet
        Dim objDataAdapter As New ValtatiaGeneric.aChargeTypeDataAdapter
        Try
            objDataAdapter.Fill(objDataSet, intChargeID)
            ' Only the two rate columns of the loaded row are assigned before Update.
            objDataSet.aChargeType(0).ChargeTypeRate = dblRate
            objDataSet.aChargeType(0).ChargeTypeHyRate = dblHyRate
            objDataAdapter.Update(objDataSet)
            objTransactionScope.Commit()
            Return True
        Catch ex As System.Exception
            Return False
        Finally
            objDataSet.Dispose()
            objTransactionScope.Dispose()
        End Try
    End Function

#End Region

End Class
