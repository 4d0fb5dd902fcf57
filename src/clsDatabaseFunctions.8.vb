' Shared data-access helpers built on the typed datasets and adapters of the ValtatiaGeneric
' library, covering spool tests, welds, weld types, passes, weld-employee links, weld tests,
' measure units and locations. Read helpers create a typed view dataset, have the matching adapter
' Fill it from the filter arguments, and return it. Some read helpers swallow errors, while those
' without a Try let exceptions reach the caller. Write helpers share one sequence: create a
' DeklaritTransaction, stage a row, call the adapter's Update, then Commit. They return True only
' when every step succeeds and False on any exception, and the Finally block disposes the dataset
' and transaction either way. WeldGetNumber goes further and derives the next free weld number
' from the existing numbers of a spool.
Imports ValtatiaGeneric

Partial Public Class clsDatabaseFunctions

#Region " aSpoolTests "

    ''' <summary>
    ''' Inserts one spool-test link by adding a single new row to an empty aSpoolTests dataset, so
    ''' Update sends just that insert. The row takes the spool ID first, then the test ID, matching
    ''' this method's parameter order.
    ''' </summary>
    Public Shared Function SpoolTestsInsert(ByVal lngSpoolID As Long, _
                                    ByVal lngTestID As Long) As Boolean

        Dim objTransaction As New ValtatiaGeneric.DeklaritTransaction
        Dim dstSpoolTests As New ValtatiaGeneric.aSpoolTestsDataSet
        Dim adpSpoolTests As New ValtatiaGeneric.aSpoolTestsDataAdapter
        Try
            'Fill the Dataset
            dstSpoolTests.aSpoolTests.AddaSpoolTestsRow( _
                    lngSpoolID, _
                    lngTestID)
            'Update the Database
            adpSpoolTests.Update(dstSpoolTests)

            ' Commit runs only after Update has returned without throwing. If Update fails,
            ' control jumps to the Catch and the transaction is disposed in Finally without ever
            ' being committed.
            objTransaction.Commit()
            Return True

        Catch ex As Exception
            ' Any failure in adding the row, updating or committing is reported only as False. The
            ' exception is discarded, so callers cannot tell a constraint error from a connection
            ' error.
            Return False

        Finally
            ' Runs on both the True and False paths. It disposes the local dataset and the
            ' transaction, so neither object may be kept or reused after the method returns.
            dstSpoolTests.Dispose()
            objTransaction.Dispose()

        End Try

    End Function
    ''' <summary>
    ''' Loads the existing link by its key lngID, overwrites both foreign keys on row 0 and writes
    ''' the change back. If lngID matches no record, aSpoolTests(0) throws before Update, and the
    ''' method returns False without touching the database.
    ''' </summary>
    Public Shared Function SpoolTestsUpdate(ByVal lngID As Long, _
                                    ByVal lngSpoolID As Long, _
                                    ByVal lngTestID As Long) As Boolean

        Dim objTransaction As New ValtatiaGeneric.DeklaritTransaction
        Dim dstSpoolTests As New ValtatiaGeneric.aSpoolTestsDataSet
        Dim adpSpoolTests As New ValtatiaGeneric.aSpoolTestsDataAdapter
        Try
            'Fill the Dataset
            adpSpoolTests.Fill(dstSpoolTests, lngID)
            'Fill the Dataset
            dstSpoolTests.aSpoolTests(0).SpoolID = lngSpoolID
            dstSpoolTests.aSpoolTests(0).TestID = lngTestID
            'Update the Database
            adpSpoolTests.Update(dstSpoolTests)

            objTransaction.Commit()
            Return True

        Catch ex As Exception
            Return False

        Finally
            dstSpoolTests.Dispose()
            objTransaction.Dispose()

        End Try
    End Function
    ''' <summary>
    ''' Removes a spool-test link by first loading it by key and then marking it deleted. The Fill
    ''' is required because a row must be in the dataset before Delete can flag it. An unknown ID
    ''' makes the row index throw, so the result is False.
    ''' </summary>
    Public Shared Function SpoolTestsDelete(ByVal lngID As Long) As Boolean

        Dim objTransaction As New ValtatiaGeneric.DeklaritTransaction
        Dim dstSpoolTests As New ValtatiaGeneric.aSpoolTestsDataSet
        Dim adpSpoolTests As New ValtatiaGeneric.aSpoolTestsDataAdapter
        Try
            'Fill the Dataset
            adpSpoolTests.Fill(dstSpoolTests, lngID)
            'Update the Database
            dstSpoolTests.aSpoolTests(0).Delete()
            ' Delete only marks row 0 as deleted inside the dataset. It is this Update that sends
            ' the delete to the database, so the order of the two calls matters.
            adpSpoolTests.Update(dstSpoolTests)

            objTransaction.Commit()
            Return True

        Catch ex As Exception
            Return False

        Finally
            dstSpoolTests.Dispose()
            objTransaction.Dispose()

        End Try

    End Function
#End Region

#Region " avwWeldID "
    ''' <summary>
    ''' Looks up the weld key for a weld number within one spool. It returns 0 when no row matches
    ''' or when any exception occurs, so callers must treat 0 as not found.
    ''' </summary>
    Public Shared Function WeldGetWeldID(ByVal lngSpoolID As Long, ByVal strWeldNumber As String) As Long
        Dim dstWeldID As DataSet
        Dim intWeldID As Long = 0
        Try
            dstWeldID = New avwWeldIDDataSet()
            Dim adpWeldID As New avwWeldIDDataAdapter
            adpWeldID.Fill(CType(dstWeldID, avwWeldIDDataSet), lngSpoolID, strWeldNumber)

            ' Only the first row is read. If the view returns several welds for the same spool and
            ' number, the others are ignored.
            If dstWeldID.Tables(0).Rows.Count > 0 Then
                ' CLng throws on a DBNull WeldID. The empty Catch then leaves intWeldID at 0, the
                ' same result as no match.
                intWeldID = CLng(dstWeldID.Tables(0).Rows(0)("WeldID"))
            End If
        Catch ex As Exception

        End Try
        ' Always reached because the Catch does not return or rethrow. For example, spool 5 with a
        ' number that has no weld gives 0.
        Return intWeldID
    End Function
#End Region


#Region " avwWeldOrder "
    ''' <summary>
    ''' Returns the weld-order view filtered by spool, weld key and weld number. The dataset object
    ''' exists before Fill runs, so a failing Fill still returns that dataset, empty or partly
    ''' filled. Nothing is returned only if the constructor itself throws.
    ''' </summary>
    Public Shared Function WeldGetOrderNumber(ByVal lngSpoolID As Long, ByVal lngWeldID As Long, ByVal strWeldNumber As String) As DataSet
        Dim OrderNumber As DataSet = Nothing
        Dim intOrderNumber As Integer = 0
        Try
            OrderNumber = New avwWeldOrderDataSet()
            Dim adpProcedure As New avwWeldOrderDataAdapter
            adpProcedure.Fill(CType(OrderNumber, avwWeldOrderDataSet), lngSpoolID, lngWeldID, strWeldNumber)
        Catch ex As Exception

        End Try
        ' Callers receive a DataSet typed as the base class and must cast it back to
        ' avwWeldOrderDataSet to use its typed tables.
        Return OrderNumber
    End Function
#End Region

#Region " avwWeldNumber "

    ''' <summary>
    ''' Computes the next weld number for a spool by scanning existing numbers and returning the
    ''' highest numeric suffix plus one. Field welds and shop welds are numbered separately by
    ''' passing a different prefix filter to the view.
    ''' </summary>
    Public Shared Function WeldGetNumber(ByVal lngSpoolID As Long, ByVal IsFieldWeld As Boolean) As Integer
        Dim strNumbers() As String
        Dim dstWeldNumbers As DataSet
        Dim MaxNumber As Integer
        Dim intWeldNumber As Integer = 0

        Try
            dstWeldNumbers = New avwWeldNumberDataSet
            Dim adpWeldNumbers As New avwWeldNumberDataAdapter

            ' The prefix string "FW" or "W" is handed to the view adapter together with False.
            ' Only the rows it returns take part in the maximum, so the two series never affect
            ' each other.
            If IsFieldWeld Then
                'Fill the Dataset
                adpWeldNumbers.Fill(CType(dstWeldNumbers, avwWeldNumberDataSet), lngSpoolID, "FW", False)
            Else
                'Fill the Dataset
                adpWeldNumbers.Fill(CType(dstWeldNumbers, avwWeldNumberDataSet), lngSpoolID, "W", False)
            End If

            ' With no rows the loop body never runs, MaxNumber keeps its default of 0, and the
            ' method returns 1 as the first number.
            For inti As Integer = 0 To dstWeldNumbers.Tables(0).Rows.Count - 1
                ' Splitting on the letter W separates the prefix from the digits. "FW12" gives
                ' ["F","12"] and "W7" gives ["","7"]. Because the view is filtered by prefix, only
                ' the text after the W matters.
                strNumbers = Split(CStr(dstWeldNumbers.Tables(0).Rows(inti).Item("WeldNumber")), "W")
                ' Values with no W or with more than one W, such as "WW5" giving three parts, are
                ' skipped rather than counted.
                If strNumbers.Length = 2 Then
                    ' A suffix that is not numeric makes CDbl throw. The loop then stops, the
                    ' Catch skips the assignment below, and the method returns 0 instead of a
                    ' number.
                    If MaxNumber < CDbl(strNumbers(1)) Then MaxNumber = CInt(strNumbers(1))
                End If
            Next

            ' Worked example: for existing numbers "W3", "W10" and "W4", MaxNumber ends at 10 and
            ' the result is 11. The comparison is numeric, so "W10" beats "W4" even though it
            ' sorts lower as text.
            intWeldNumber = MaxNumber + 1

        Catch ex As Exception

        End Try

        ' A result of 0 signals that some step failed, since any successful run returns at least
        ' 1.
        Return intWeldNumber

    End Function

#End Region

#Region " avwWeldsAll "

    ''' <summary>
    ''' Returns every weld of a spool from the all-welds view, with no active filter. As with the
    ''' other guarded readers, a Fill failure still returns the created dataset and the error is
    ''' discarded.
    ''' </summary>
    Public Shared Function WeldsGetDatasetAll(ByVal lngSpoolID As Long) As DataSet
        Dim WeldsAll As DataSet = Nothing
        Try
            WeldsAll = New avwWeldsAllDataSet()
            Dim adpTest As New avwWeldsAllDataAdapter
            adpTest.Fill(CType(WeldsAll, avwWeldsAllDataSet), lngSpoolID)
        Catch ex As Exception

        End Try
        Return WeldsAll
    End Function

#End Region

#Region " avwWelds "

    ''' <summary>
    ''' Returns the spool's welds filtered by the active flag. The spool ID is narrowed with CInt
    ''' for the adapter, so an ID above the Integer range throws OverflowException, which is
    ''' swallowed, and an unfilled dataset comes back.
    ''' </summary>
    Public Shared Function WeldsGetDataset(ByVal lngSpoolID As Long, ByVal blnIsActive As Boolean) As DataSet
        Dim dstWelds As DataSet = Nothing
        Try
            dstWelds = New avwWeldsDataSet()
            Dim adpWelds As New avwWeldsDataAdapter
            'Fill the Dataset
            adpWelds.Fill(CType(dstWelds, avwWeldsDataSet), CInt(lngSpoolID), blnIsActive)

        Catch ex As Exception

        End Try
        Return dstWelds

    End Function
#End Region

#Region " aWelds "

    ''' <summary>
    ''' Creates a weld from the full set of column values in one call. AddaWeldsRow is positional,
    ''' so the argument order must follow the row's column order exactly; swapping two parameters of
    ''' the same type would still compile and store the wrong data. Dates are plain Date values, so
    ''' this method cannot store a null complete or inspect date.
    ''' </summary>
    Public Shared Function WeldsInsert(ByVal strNumber As String, _
                                        ByVal lngSpoolID As Long, _
                                        ByVal dtDate As Date, _
                                        ByVal strNote As String, _
                                        ByVal lngStatusID As Long, _
                                        ByVal blnHasHistory As Boolean, _
                                        ByVal blnIsActive As Boolean, _
                                        ByVal dtCompleteDate As Date, _
                                        ByVal blnIsInspected As Boolean, _
                                        ByVal dtInspectDate As Date, _
                                        ByVal blnNDTRequired As Boolean, _
                                        ByVal lngNDTTestID As Long, _
                                        ByVal strNDTReportLocation As String, _
                                        ByVal strNDTReportName As String, _
                                        ByVal blnNDTPass As Boolean, _
                                        ByVal blnNDTDNC As Boolean, _
                                        ByVal strDrawing As String, _
                                        ByVal lngProcessID As Long, _
                                        ByVal lngProcedureID As Long, _
                                        ByVal lngPart1ID As Long, _
                                        ByVal strPart1Description As String, _
                                        ByVal strPart1HeatNo As String, _
                                        ByVal strPart1HeatCert As String, _
                                        ByVal intPart1Index As Integer, _
                                        ByVal strPart1Batch As String, _
                                        ByVal lngPart2ID As Long, _
                                        ByVal strPart2Description As String, _
                                        ByVal strPart2HeatNo As String, _
                                        ByVal strPart2HeatCert As String, _
                                        ByVal intPart2Index As Integer, _
                                        ByVal strPart2Batch As String, _
                                        ByVal intOrder As Integer, _
                                        ByVal lngTypeID As Long) As Boolean

        Dim objTransaction As New ValtatiaGeneric.DeklaritTransaction
        Dim dstWelds As New ValtatiaGeneric.aWeldsDataSet
        Dim adpWelds As New ValtatiaGeneric.aWeldsDataAdapter
        Try
            'Fill the Dataset
            dstWelds.aWelds.AddaWeldsRow( _
                    strNumber, _
                    lngSpoolID, _
                    dtDate, _
                    strNote, _
                    lngStatusID, _
                    blnHasHistory, _
                    blnIsActive, _
                    dtCompleteDate, _
                    blnIsInspected, _
                    dtInspectDate, _
                    blnNDTRequired, _
                     lngNDTTestID, _
                    strNDTReportLocation, _
                    strNDTReportName, _
                    blnNDTPass, _
                    blnNDTDNC, _
                    strDrawing, _
                    lngProcessID, _
                    lngProcedureID, _
                    lngPart1ID, _
                    strPart1Description, _
                    strPart1HeatNo, _
                    strPart1HeatCert, _
                    intPart1Index, _
                    strPart1Batch, _
                    lngPart2ID, _
                    strPart2Description, _
                    strPart2HeatNo, _
                    strPart2HeatCert, _
                    intPart2Index, _
                    strPart2Batch, _
                    intOrder, _
                    lngTypeID)
            'Update the Database
            adpWelds.Update(dstWelds)

            objTransaction.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            dstWelds.Dispose()
            objTransaction.Dispose()

        End Try

    End Function
    ''' <summary>
    ''' Full overwrite of an existing weld. It loads the row by lngID and assigns every column from
    ''' the parameters, so a caller changing one field must still pass the current values of all the
    ''' others. The parameter order matches WeldsInsert, with lngID added in front. An unknown ID
    ''' makes aWelds(0) throw, and the method returns False.
    ''' </summary>
    Public Shared Function WeldsUpdate(ByVal lngID As Long, _
                                        ByVal strNumber As String, _
                                        ByVal lngSpoolID As Long, _
                                        ByVal dtDate As Date, _
                                        ByVal strNote As String, _
                                        ByVal lngStatusID As Long, _
                                        ByVal blnHasHistory As Boolean, _
                                        ByVal blnIsActive As Boolean, _
                                        ByVal dtCompleteDate As Date, _
                                        ByVal blnIsInspected As Boolean, _
                                        ByVal dtInspectDate As Date, _
                                        ByVal blnNDTRequired As Boolean, _
                                        ByVal lngNDTTestID As Long, _
                                        ByVal strNDTReportLocation As String, _
                                        ByVal strNDTReportName As String, _
                                        ByVal blnNDTPass As Boolean, _
                                        ByVal blnNDTDNC As Boolean, _
                                        ByVal strDrawing As String, _
                                        ByVal lngProcessID As Long, _
                                        ByVal lngProcedureID As Long, _
                                        ByVal lngPart1ID As Long, _
                                        ByVal strPart1Description As String, _
                                        ByVal strPart1HeatNo As String, _
                                        ByVal strPart1HeatCert As String, _
                                        ByVal intPart1Index As Integer, _
                                        ByVal strPart1Batch As String, _
                                        ByVal lngPart2ID As Long, _
                                        ByVal strPart2Description As String, _
                                        ByVal strPart2HeatNo As String, _
                                        ByVal strPart2HeatCert As String, _
                                        ByVal intPart2Index As Integer, _
                                        ByVal strPart2Batch As String, _
                                        ByVal intOrder As Integer, _
                                        ByVal lngTypeID As Long) As Boolean

        Dim objTransaction As New ValtatiaGeneric.DeklaritTransaction
        Dim dstWelds As New ValtatiaGeneric.aWeldsDataSet
        Dim adpWelds As New ValtatiaGeneric.aWeldsDataAdapter
        Try
            'Fill the Dataset
            adpWelds.Fill(dstWelds, lngID)
            'Fill the Dataset
            dstWelds.aWelds(0).WeldNumber = strNumber
            dstWelds.aWelds(0).SpoolID = lngSpoolID
            dstWelds.aWelds(0).WeldDate = dtDate
            dstWelds.aWelds(0).WeldNote = strNote
            dstWelds.aWelds(0).WeldStatus = lngStatusID
            dstWelds.aWelds(0).WeldHasHistory = blnHasHistory
            dstWelds.aWelds(0).WeldIsActive = blnIsActive
            dstWelds.aWelds(0).WeldCompleteDate = dtCompleteDate
            dstWelds.aWelds(0).WeldIsInspected = blnIsInspected
            dstWelds.aWelds(0).WeldInspectedDate = dtInspectDate
            dstWelds.aWelds(0).WeldIsNDTRequired = blnNDTRequired
            dstWelds.aWelds(0).WeldNDTID = CLng(lngNDTTestID)
            dstWelds.aWelds(0).WeldNDTReportLocation = strNDTReportLocation
            dstWelds.aWelds(0).WeldNDTReportName = strNDTReportName
            dstWelds.aWelds(0).WeldNDTResultPass = blnNDTPass
            dstWelds.aWelds(0).WeldNDTResultDNC = blnNDTDNC
            dstWelds.aWelds(0).WeldDrawing = strDrawing
            dstWelds.aWelds(0).WeldProcessID = lngProcessID
            dstWelds.aWelds(0).WeldProcedureID = lngProcedureID
            dstWelds.aWelds(0).WeldPart1ID = lngPart1ID
            dstWelds.aWelds(0).WeldPart1Description = strPart1Description
            dstWelds.aWelds(0).WeldPart1HeatNumber = strPart1HeatNo
            dstWelds.aWelds(0).WeldPart1HeatCert = strPart1HeatCert
            dstWelds.aWelds(0).WeldPart1Index = intPart1Index
            dstWelds.aWelds(0).WeldPart1BatchNumber = strPart1Batch
            dstWelds.aWelds(0).WeldPart2ID = lngPart2ID
            dstWelds.aWelds(0).WeldPart2Description = strPart2Description
            dstWelds.aWelds(0).WeldPart2HeatNumber = strPart2HeatNo
            dstWelds.aWelds(0).WeldPart2HeatCert = strPart2HeatCert
            dstWelds.aWelds(0).WeldPart2Index = intPart2Index
            dstWelds.aWelds(0).WeldPart2BatchNumber = strPart2Batch
            dstWelds.aWelds(0).WeldOrder = intOrder
            dstWelds.aWelds(0).WeldTypeID = lngTypeID
            'Update the Database
            adpWelds.Update(dstWelds)

            objTransaction.Commit()
            Return True

        Catch ex As Exception
            Return False

        Finally
            dstWelds.Dispose()
            objTransaction.Dispose()

        End Try

    End Function
    ''' <summary>
    ''' Partial update that changes only the active and history flags of one weld, leaving every
    ''' other column as loaded. Note that the parameter order is active then history, while the
    ''' assignments below set history first; the order of the assignments has no effect on the
    ''' result.
    ''' </summary>
    Public Shared Function WeldsRepair(ByVal lngID As Long, ByVal blnIsActive As Boolean, ByVal blnHasHistory As Boolean) As Boolean

        Dim objTransaction As New ValtatiaGeneric.DeklaritTransaction
        Dim dstWelds As New ValtatiaGeneric.aWeldsDataSet
        Dim adpWelds As New ValtatiaGeneric.aWeldsDataAdapter
        Try
            'Fill the Dataset
            adpWelds.Fill(dstWelds, lngID)
            'Fill the Dataset
            dstWelds.aWelds(0).WeldHasHistory = blnHasHistory
            dstWelds.aWelds(0).WeldIsActive = blnIsActive
            'Update the Database
            adpWelds.Update(dstWelds)

            objTransaction.Commit()
            Return True

        Catch ex As Exception
            Return False

        Finally
            dstWelds.Dispose()
            objTransaction.Dispose()

        End Try

    End Function
    Public Shared Function WeldsDelete(ByVal lngID As Long) As Boolean

    End Function
#End Region

#Region " avwWeldTypes "

    ''' <summary>
    ''' Returns weld types from the view, filtered by the given type text. Exceptions are swallowed,
    ''' so a failure yields an empty dataset, not an error.
    ''' </summary>
    Public Shared Function WeldTypeGetDataset(ByVal strType As String) As DataSet
        Dim WeldType As DataSet = Nothing
        Try
            WeldType = New avwWeldTypeDataSet
            Dim adpWeldType As New avwWeldTypeDataAdapter
            adpWeldType.Fill(CType(WeldType, avwWeldTypeDataSet), strType)
        Catch ex As Exception

        End Try

        Return WeldType
    End Function

#End Region


#Region "aWeldTypes"

    ''' <summary>
    ''' Adds one weld type holding only its type text. Nothing here checks for an existing type with
    ''' the same text, so any duplicate rule rests with the database, and a rejection shows up as
    ''' False.
    ''' </summary>
    Public Shared Function WeldTypeInsert(ByVal strType As String) As Boolean

        Dim objTransaction As New ValtatiaGeneric.DeklaritTransaction
        Dim dstWeldTypes As New ValtatiaGeneric.aWeldTypesDataSet
        Dim adpWeldTypes As New ValtatiaGeneric.aWeldTypesDataAdapter
        Try
            'Fill the Dataset
            dstWeldTypes.aWeldTypes.AddaWeldTypesRow(strType)
            'Update the Database
            adpWeldTypes.Update(dstWeldTypes)

            objTransaction.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            dstWeldTypes.Dispose()
            objTransaction.Dispose()
        End Try

    End Function

#End Region


#Region " avwPasses "
    ''' <summary>
    ''' Returns passes filtered by description. It follows the same pattern as the other guarded
    ''' view readers: the dataset is created first, and errors are swallowed.
    ''' </summary>
    Public Shared Function PassesGetDataset(ByVal strDescription As String) As DataSet
        Dim Pass As DataSet = Nothing
        Try
            Pass = New avwPassesDataSet
            Dim adpPasses As New avwPassesDataAdapter
            adpPasses.Fill(CType(Pass, avwPassesDataSet), strDescription)
        Catch ex As Exception

        End Try
        Return Pass
    End Function
    'aPasses
    Public Shared Function PassesInsert(ByVal strDescription As String) As Boolean

        ' Inserts a pass holding only its description, using the standard sequence of add row,
        ' Update, then Commit inside a transaction.
        Dim objTransaction As New ValtatiaGeneric.DeklaritTransaction
        Dim dstPasses As New ValtatiaGeneric.aPassesDataSet
        Dim adpPasses As New ValtatiaGeneric.aPassesDataAdapter
        Try
            'Fill the Dataset
            dstPasses.aPasses.AddaPassesRow(strDescription)
            'Update the Database
            adpPasses.Update(dstPasses)

            objTransaction.Commit()
            Return True

        Catch ex As Exception
            Return False

        Finally
            dstPasses.Dispose()
            objTransaction.Dispose()

        End Try
    End Function

#End Region

#Region " Weld Employee Link "

    ''' <summary>
    ''' Returns the employees linked to one weld. There is no Try here, so a failing Fill propagates
    ''' its exception to the caller instead of returning an empty dataset.
    ''' </summary>
    Public Shared Function WeldEmployeeLinkDataset(ByVal lngWeldID As Long) As DataSet
        Dim dstWeldEmployeeLink As DataSet = New avwWeldEmployeeLinkDataSet
        Dim adpWeldEmployeeLink As New avwWeldEmployeeLinkDataAdapter
        adpWeldEmployeeLink.Fill(CType(dstWeldEmployeeLink, avwWeldEmployeeLinkDataSet), lngWeldID)
        Return dstWeldEmployeeLink
    End Function

    'aWeldEmployeeLink
    Public Shared Function WeldEmployeeLinkInsert(ByVal lngWeldID As Long, ByVal lngEmployeeID As Long, _
                                                    ByVal lngProcessID As Long, ByVal lngPassID As Long) As Boolean

        ' Inserts a weld-employee link. The new row takes the weld, employee, process and pass IDs
        ' in the same order as this method's parameters.
        Dim objTransaction As New ValtatiaGeneric.DeklaritTransaction
        Dim dstWeldEmployeeLink As New ValtatiaGeneric.aWeldEmployeeLinkDataSet
        Dim adpWeldEmployeeLink As New ValtatiaGeneric.aWeldEmployeeLinkDataAdapter
        Try
            'Fill the Dataset
            dstWeldEmployeeLink.aWeldEmployeeLink.AddaWeldEmployeeLinkRow(lngWeldID, lngEmployeeID, lngProcessID, lngPassID)
            'Update the Database
            adpWeldEmployeeLink.Update(dstWeldEmployeeLink)

            objTransaction.Commit()
            Return True

        Catch ex As Exception
            Return False

        Finally
            dstWeldEmployeeLink.Dispose()
            objTransaction.Dispose()

        End Try

    End Function
    ''' <summary>
    ''' Loads a link by its own key lngID and replaces the employee, process and pass IDs. The weld
    ''' ID is left untouched, so a link cannot be moved to another weld through this method.
    ''' </summary>
    Public Shared Function WeldEmployeeLinkUpdate(ByVal lngID As Long, ByVal lngEmployeeID As Long, _
                                                    ByVal lngProcessID As Long, ByVal lngPassID As Long) As Boolean
        Dim objTransaction As New ValtatiaGeneric.DeklaritTransaction
        Dim dstWeldEmployeeLink As New ValtatiaGeneric.aWeldEmployeeLinkDataSet
        Dim adpWeldEmployeeLink As New ValtatiaGeneric.aWeldEmployeeLinkDataAdapter
        Try
            'Fill the Dataset
            adpWeldEmployeeLink.Fill(dstWeldEmployeeLink, lngID)
            'Fill the Dataset
            dstWeldEmployeeLink.aWeldEmployeeLink(0).WeldEmployeeLinkEmployeeID = lngEmployeeID
            dstWeldEmployeeLink.aWeldEmployeeLink(0).WeldEmployeeLinkProcessID = lngProcessID
            dstWeldEmployeeLink.aWeldEmployeeLink(0).WeldEmployeeLinkPassID = lngPassID
            'Update the Database
            adpWeldEmployeeLink.Update(dstWeldEmployeeLink)

            objTransaction.Commit()
            Return True

        Catch ex As Exception
            Return False

        Finally
            dstWeldEmployeeLink.Dispose()
            objTransaction.Dispose()

        End Try

    End Function

    ''' <summary>
    ''' Deletes one weld-employee link by key. It loads the row, marks it deleted, then calls
    ''' Update; an unknown ID fails at the row index and returns False.
    ''' </summary>
    Public Shared Function WeldEmployeeLinkDelete(ByVal lngID As Long) As Boolean

        Dim objTransaction As New ValtatiaGeneric.DeklaritTransaction
        Dim dstWeldEmployeeLink As New ValtatiaGeneric.aWeldEmployeeLinkDataSet
        Dim adpWeldEmployeeLink As New ValtatiaGeneric.aWeldEmployeeLinkDataAdapter
        Try
            'Fill the Dataset
            adpWeldEmployeeLink.Fill(dstWeldEmployeeLink, lngID)
            'Update the Database
            dstWeldEmployeeLink.aWeldEmployeeLink(0).Delete()
            adpWeldEmployeeLink.Update(dstWeldEmployeeLink)

            objTransaction.Commit()
            Return True

        Catch ex As Exception
            Return False

        Finally
            dstWeldEmployeeLink.Dispose()
            objTransaction.Dispose()

        End Try

    End Function

#End Region

#Region " Weld Tests "

    ''' <summary>
    ''' Returns the tests for a weld filtered by test ID. Like the other readers without a Try, any
    ''' failure is passed on to the caller as an exception.
    ''' </summary>
    Public Shared Function WeldTestGetDataset(ByVal lngWeldID As Long, ByVal lngTestID As Long) As DataSet
        Dim dstWeldTest As DataSet = New avwWeldTestsDataSet
        Dim adpWeldTest As New avwWeldTestsDataAdapter
        adpWeldTest.Fill(CType(dstWeldTest, avwWeldTestsDataSet), lngWeldID, lngTestID)
        Return dstWeldTest
    End Function
    'aWeldTestDataset
    Public Shared Function WeldTestInsert(ByVal lngWeldID As Long, ByVal lngTestID As Long) As Boolean

        Dim objTransaction As New ValtatiaGeneric.DeklaritTransaction
        Dim dstWeldTest As New ValtatiaGeneric.aWeldTestsDataSet
        Dim adpWeldTest As New ValtatiaGeneric.aWeldTestsDataAdapter
        ' AddaWeldTestsRow receives the test ID before the weld ID, which is the reverse of this
        ' method's parameter order.
        Try
            'Fill the Dataset
            dstWeldTest.aWeldTests.AddaWeldTestsRow(lngTestID, lngWeldID)
            'Update the Database
            adpWeldTest.Update(dstWeldTest)

            objTransaction.Commit()
            Return True

        Catch ex As Exception
            Return False

        Finally
            dstWeldTest.Dispose()
            objTransaction.Dispose()

        End Try

    End Function
    ''' <summary>
    ''' Loads a weld-test row by its key and changes only its test ID. The weld it belongs to stays
    ''' the same.
    ''' </summary>
    Public Shared Function WeldTestUpdate(ByVal lngID As Long, ByVal lngTestID As Long) As Boolean

        Dim objTransaction As New ValtatiaGeneric.DeklaritTransaction
        Dim dstWeldTest As New ValtatiaGeneric.aWeldTestsDataSet
        Dim adpWeldTest As New ValtatiaGeneric.aWeldTestsDataAdapter
        Try
            'Fill the Dataset
            adpWeldTest.Fill(dstWeldTest, lngID)
            'Fill the Dataset
            dstWeldTest.aWeldTests(0).WeldTestTestID = lngTestID
            'Update the Database
            adpWeldTest.Update(dstWeldTest)

            objTransaction.Commit()
            Return True

        Catch ex As Exception
            Return False

        Finally
            dstWeldTest.Dispose()
            objTransaction.Dispose()

        End Try

    End Function
    ''' <summary>
    ''' Removes a weld-test row by key using the load, mark deleted, Update sequence. It commits
    ''' only if the row exists and the update succeeds.
    ''' </summary>
    Public Shared Function WeldTestDelete(ByVal lngID As Long) As Boolean

        Dim objTransaction As New ValtatiaGeneric.DeklaritTransaction
        Dim dstWeldTest As New ValtatiaGeneric.aWeldTestsDataSet
        Dim adpWeldTest As New ValtatiaGeneric.aWeldTestsDataAdapter
        Try
            'Fill the Dataset
            adpWeldTest.Fill(dstWeldTest, lngID)
            'Update the Database
            dstWeldTest.aWeldTests(0).Delete()
            adpWeldTest.Update(dstWeldTest)

            objTransaction.Commit()
            Return True

        Catch ex As Exception
            Return False

        Finally
            dstWeldTest.Dispose()
            objTransaction.Dispose()

        End Try

    End Function

#End Region

#Region " avwMeasureUnits "
    ''' <summary>
    ''' Returns measure units filtered by description. There is no Try, so errors from Fill surface
    ''' to the caller.
    ''' </summary>
    Public Shared Function MeasureUnitGetDataset(ByVal strDescription As String) As DataSet
        Dim dstMeasureUnit As DataSet = New avwMeasureUnitsDataSet
        Dim adpMeasureUnit As New avwMeasureUnitsDataAdapter
        adpMeasureUnit.Fill(CType(dstMeasureUnit, avwMeasureUnitsDataSet), strDescription)
        Return dstMeasureUnit
    End Function
    'aMeasureUnit
    Public Shared Function MeasureUnitInsert(ByVal strDescription As String) As Boolean

        ' Inserts a measure unit holding only its description, and reports success only after the
        ' commit.
        Dim objTransaction As New ValtatiaGeneric.DeklaritTransaction
        Dim dstMeasureUnit As New ValtatiaGeneric.aMeasureUnitsDataSet
        Dim adpMeasureUnit As New ValtatiaGeneric.aMeasureUnitsDataAdapter
        Try
            'Fill the Dataset
            dstMeasureUnit.aMeasureUnits.AddaMeasureUnitsRow(strDescription)
            'Update the Database
            adpMeasureUnit.Update(dstMeasureUnit)

            objTransaction.Commit()
            Return True

        Catch ex As Exception
            Return False

        Finally
            dstMeasureUnit.Dispose()
            objTransaction.Dispose()

        End Try

    End Function
    ''' <summary>
    ''' Loads a measure unit by key and replaces its description. Failures, including an unknown key
    ''' that makes aMeasureUnits(0) throw, return False.
    ''' </summary>
    Public Shared Function MeasureUnitUpdate(ByVal lngID As Long, ByVal strDescription As String) As Boolean

        Dim objTransaction As New ValtatiaGeneric.DeklaritTransaction
        Dim dstMeasureUnit As New ValtatiaGeneric.aMeasureUnitsDataSet
        Dim adpMeasureUnit As New ValtatiaGeneric.aMeasureUnitsDataAdapter
        Try
            'Fill the Dataset
            adpMeasureUnit.Fill(dstMeasureUnit, lngID)
            'Fill the Dataset
            dstMeasureUnit.aMeasureUnits(0).MeasureUnitDescription = strDescription
            'Update the Database
            adpMeasureUnit.Update(dstMeasureUnit)

            objTransaction.Commit()
            Return True

        Catch ex As Exception
            Return False

        Finally
            dstMeasureUnit.Dispose()
            objTransaction.Dispose()

        End Try

    End Function

#End Region

#Region " avwLocations "
    ''' <summary>
    ''' Returns locations filtered by description. Any error reaches the caller because there is no
    ''' Try.
    ''' </summary>
    Public Shared Function LocationGetDataset(ByVal strDescription As String) As DataSet
        Dim dstLocation As DataSet = New avwLocationsDataSet
        Dim adpLocation As New avwLocationsDataAdapter
        adpLocation.Fill(CType(dstLocation, avwLocationsDataSet), strDescription)
        Return dstLocation
    End Function
    'aLocations
    Public Shared Function LocationInsert(ByVal strDescription As String) As Boolean

        ' Inserts a location holding only its description. The location has no update or delete
        ' helper here, so it follows only the insert half of the transactional pattern.
        Dim objTransaction As New ValtatiaGeneric.DeklaritTransaction
        Dim dstLocation As New ValtatiaGeneric.aLocationsDataSet
        Dim adpLocation As New ValtatiaGeneric.aLocationsDataAdapter
        Try
            'Fill the Dataset
            dstLocation.aLocations.AddaLocationsRow(strDescription)
            'Update the Database
            adpLocation.Update(dstLocation)

            objTransaction.Commit()
            Return True

        Catch ex As Exception
            Return False

        Finally
            dstLocation.Dispose()
            objTransaction.Dispose()

        End Try


    End Function
#End Region

End Class
