' Shared data-access routines for job work summaries, variations and their summaries, quote
' sections, quotes and quote materials, reading and writing the database named by
' gConnectionString. Most writes follow one pattern: build a typed dataset, either add a new row
' or Fill the single row for an ID and change it at index 0, call the adapter's Update, then
' Commit a DeklaritTransaction and dispose it in Finally. Each of these writes reports success as
' a Boolean. Reads either Fill a typed view dataset by key or run inline SQL text through
' SqlHelper, with deletes and some lookups building that SQL from numeric IDs. Failures are mostly
' caught and turned into False, 0, -1 or Nothing rather than raised, so callers must check what
' comes back.
Imports ValtatiaGeneric
Imports ValtatiaGeneric.SystemsManager
Imports System.Data
Imports SteelManufacturingSystemBusinessFramework
Imports System.Data.SqlClient
Partial Public Class clsDatabaseFunctions


    ''' <summary>
    ''' Adds one new work summary row for a job and charge type with its rate, quantity, quoted
    ''' unit, variance and both totals, each converted from Double to Decimal for the typed row.
    ''' Returns True only when Update and Commit both finish without throwing; any exception, such
    ''' as a rejected row, yields False and nothing is raised to the caller.
    ''' </summary>
    Public Shared Function WorkSummaryInsert(ByVal lngJobID As Long, ByVal lngChargeTypeID As Long, _
                                                        ByVal dblChargeRate As Double, ByVal dblQuantity As Double, _
                                                        ByVal dblQuoteUnit As Double, ByVal dblVariance As Double, _
                                                        ByVal dblTotal As Double, ByVal dblVarTotal As Double) As Boolean

        ' The transaction is created before the adapter does its work and committed only after
        ' Update returns, so an exception from Update skips the Commit and goes straight to the
        ' Catch.
        Dim t As New DeklaritTransaction
        Dim ds As New aWorkSummaryDataSet
        Dim da As New aWorkSummaryDataAdapter
        Try
            ds.aWorkSummary.AddaWorkSummaryRow(lngJobID, lngChargeTypeID, CDec(dblChargeRate), CDec(dblQuantity), CDec(dblQuoteUnit), CDec(dblVariance), CDec(dblTotal), CDec(dblVarTotal))
            da.Update(ds)
            t.Commit()
            WorkSummaryInsert = True
        Catch ex As Exception
            WorkSummaryInsert = False
        Finally
            ' Finally runs on both paths, so the dataset and transaction are disposed whether the
            ' insert succeeded or failed.
            ds.Dispose()
            t.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Changes one existing work summary row, found by its ID, in one of two modes. With
    ''' blnUpdateVariance True it writes charge rate, quoted unit, variance, total and variance
    ''' total and leaves quantity as stored; with False it writes only quantity and the other five
    ''' values are ignored. Example: passing False with dblQuantity 12 changes only
    ''' WorkSummaryQuantity, to 12.
    ''' </summary>
    Public Shared Function WorkSummaryUpdate(ByVal lngID As Long, ByVal dblChargeRate As Double, _
                                                        ByVal dblQuantity As Double, ByVal dblQuoteUnit As Double, _
                                                        ByVal dblVariance As Double, ByVal dblTotal As Double, _
                                                        ByVal dblVarTotal As Double, ByVal blnUpdateVariance As Boolean) As Boolean

        Dim t As New DeklaritTransaction
        Dim ds As New aWorkSummaryDataSet
        Dim da As New aWorkSummaryDataAdapter
        Try
            ' Fill loads the row for lngID; if no row matches, indexing row 0 below throws and the
            ' function returns False without saving anything.
            da.Fill(ds, lngID)
            If blnUpdateVariance Then
                ds.aWorkSummary(0).WorkSummaryCharge = CDec(dblChargeRate)
                ds.aWorkSummary(0).WorkSummaryQuotedUnit = CDec(dblQuoteUnit)
                ds.aWorkSummary(0).WorkSummaryVariance = CDec(dblVariance)
                ds.aWorkSummary(0).WorkSummaryTotal = CDec(dblTotal)
                ds.aWorkSummary(0).WorkSummaryVarianceTotal = CDec(dblVarTotal)
            Else
                ds.aWorkSummary(0).WorkSummaryQuantity = CDec(dblQuantity)
            End If
            da.Update(ds)
            t.Commit()
            WorkSummaryUpdate = True
        Catch ex As Exception
            WorkSummaryUpdate = False
        Finally
            ds.Dispose()
            t.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Deletes one variation by ID and, only when exactly one row was removed, resets
    ''' VariationSummaryQuantity to 0 in the variations summary for the given job and charge type.
    ''' The summary update is not filtered by variation number, so every summary row with that JobID
    ''' and ChargeTypeID is reset. Returns False when the delete affects zero or several rows or
    ''' when either statement throws.
    ''' </summary>
    Public Shared Function VariationDelete(ByVal lngID As Long, _
                                               ByVal lngJobID As Long, _
                                               ByVal lngTypeID As Long) As Boolean
        Dim strSQL As String
        Dim NumRows As Integer
        Try
            strSQL = "DELETE FROM aVariations WHERE (VariationID = " & lngID & ")"
            NumRows = SqlHelper.ExecuteNonQuery(gConnectionString, CommandType.Text, strSQL)
            ' Example: an ID that matches no variation gives NumRows 0, so the summary is left
            ' untouched and False is returned.
            If NumRows = 1 Then
                strSQL = "UPDATE aVariationsSummary SET VariationSummaryQuantity = 0 " & _
                        "WHERE(JobID = " & lngJobID & ") And (ChargeTypeID = " & lngTypeID & ")"

                ' The row count of this update is not checked; True is returned even if no summary
                ' row matched.
                SqlHelper.ExecuteNonQuery(gConnectionString, CommandType.Text, strSQL)
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the first column of the first row from the next-number view for the job, converted
    ''' to Integer. Returns 0 when the view yields no rows or when loading or conversion throws, so
    ''' callers cannot tell a failure from a view result of 0.
    ''' </summary>
    Public Shared Function VariationGetNextVariation(ByVal lngJobID As Long) As Integer
        Dim ds As DataSet
        Dim intResult As Integer = 0

        Try
            ds = New avwVariationGetNextNumberDataSet
            Dim da As New avwVariationGetNextNumberDataAdapter
            da.Fill(CType(ds, avwVariationGetNextNumberDataSet), lngJobID)
            If ds.Tables(0).Rows.Count > 0 Then
                intResult = CInt(ds.Tables(0).Rows(0)(0))
            End If
        Catch ex As Exception

        End Try
        Return intResult
    End Function

    ''' <summary>
    ''' Loads the variations view for a job into a typed dataset. When construction or Fill throws,
    ''' the function ends without reaching Return and so yields Nothing, which callers must test
    ''' before using the result.
    ''' </summary>
    Public Shared Function VariationGetDataset(ByVal lngJobID As Long) As DataSet
        Dim ds As DataSet
        Dim da As avwVariationDataAdapter

        Try
            ds = New avwVariationDataSet
            da = New avwVariationDataAdapter

            da.Fill(CType(ds, avwVariationDataSet), lngJobID)
            Return ds

        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Adds one variation with its number, date, description, quantity, charge type, job and name;
    ''' only the quantity is converted, to Decimal. Returns True only when Update and Commit
    ''' complete without throwing.
    ''' </summary>
    Public Shared Function VariationInsert(ByVal intVariationNumber As Integer, ByVal dtdate As DateTime, _
                                           ByVal strDescription As String, _
                                           ByVal dblQuantity As Double, ByVal lngChargeTypeID As Long, _
                                           ByVal lngJobID As Long, _
                                           ByVal strName As String) As Boolean
        Dim t As New DeklaritTransaction
        Dim ds As New aVariationsDataSet
        Dim da As New aVariationsDataAdapter
        Try

            ds.aVariations.AddaVariationsRow(intVariationNumber, dtdate, strDescription,
                                          CDec(dblQuantity), lngChargeTypeID, lngJobID,
                                          strName)
            da.Update(ds)
            t.Commit()
            VariationInsert = True
        Catch ex As Exception
            VariationInsert = False
        Finally
            ds.Dispose()
            t.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Loads one variation by ID and overwrites its description, quantity, charge type and name,
    ''' leaving its number, date and job as stored. If no row has that ID, row 0 does not exist, the
    ''' first assignment throws and False is returned.
    ''' </summary>
    Public Shared Function VariationUpdate(ByVal lngID As Long, ByVal strDescription As String, _
                                               ByVal dblQuantity As Double, ByVal lngChargeTypeID As Long, _
                                               ByVal strName As String) As Boolean
        Dim t As New DeklaritTransaction
        Dim ds As New aVariationsDataSet
        Dim da As New aVariationsDataAdapter
        Try
            da.Fill(ds, lngID)
            ds.aVariations(0).VariationDescription = strDescription
            ds.aVariations(0).VariationQuantity = CDec(dblQuantity)
            ds.aVariations(0).ChargeTypeID = lngChargeTypeID
            ds.aVariations(0).VariationName = strName

            da.Update(ds)
            t.Commit()
            VariationUpdate = True
        Catch ex As Exception
            VariationUpdate = False
        Finally
            ds.Dispose()
            t.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Looks up a variation summary for a job, charge type and variation number, returns its ID
    ''' from column 0 and writes column 1 into the ByRef dblChargeRate. When no row matches, 0 is
    ''' returned and dblChargeRate keeps whatever value the caller passed in. Columns are read by
    ''' position, so the view's column order matters.
    ''' </summary>
    Public Shared Function VariationSummaryGetID(ByVal lngJobID As Long, ByVal lngChargeType As Long, ByVal intVarNumber As Integer, ByRef dblChargeRate As Double) As Long
        Dim lngResult As Long = 0
        Dim ds As DataSet

        Try
            ds = New avwVariationSummaryGetIDDataSet
            Dim da As New avwVariationSummaryGetIDDataAdapter

            da.Fill(CType(ds, avwVariationSummaryGetIDDataSet), lngJobID, lngChargeType, intVarNumber)
            If ds.Tables(0).Rows.Count > 0 Then
                lngResult = CLng(ds.Tables(0).Rows(0)(0))
                dblChargeRate = CDbl(ds.Tables(0).Rows(0)(1))
            End If
        Catch ex As Exception
            ' A failure here is shown to the user in a message box, then lngResult is returned,
            ' which holds 0 unless the ID conversion had already succeeded.
            MessageBox.Show(ex.Message)
        End Try
        Return lngResult
    End Function
    ''' <summary>
    ''' Adds up VariationSummaryTotal over the job's summary rows whose total is above zero.
    ''' Example: rows with totals 100, -20, 0 and 50 give 150, because -20 and 0 are excluded by the
    ''' WHERE clause. A job with no positive totals gives 0.
    ''' </summary>
    Public Shared Function VariationSummaryGetRunningTotal(ByVal lngJobID As Long) As Double
        Dim dblResult As Double = 0
        Dim ds As DataSet
        Dim strSQL As String

        Try
            strSQL = "SELECT VariationSummaryTotal FROM aVariationsSummary WHERE(JobID = " & lngJobID & ") And (VariationSummaryTotal > 0)"

            ds = SqlHelper.ExecuteDataSet(gConnectionString, CommandType.Text, strSQL)
            For intCnt As Integer = 0 To ds.Tables(0).Rows.Count - 1
                dblResult += ds.Tables(0).Rows(intCnt)("VariationSummaryTotal")
            Next intCnt
        Catch ex As Exception
            ' Any failure discards whatever partial sum had been built and returns 0.
            dblResult = 0
        End Try
        Return dblResult
    End Function


    ''' <summary>
    ''' Loads the variation summary view for one job and variation number. On failure ds is still
    ''' returned, which is Nothing if the dataset was never created, or an empty or partly filled
    ''' dataset if Fill threw.
    ''' </summary>
    Public Shared Function VariationSummaryGetDataset(ByVal lngJobID As Long, ByVal intVarNumber As Integer) As DataSet
        Dim ds As DataSet
        Dim da As avwVariationSummaryDataAdapter

        Try
            ds = New avwVariationSummaryDataSet
            da = New avwVariationSummaryDataAdapter
            da.Fill(CType(ds, avwVariationSummaryDataSet), lngJobID, intVarNumber)
        Catch ex As Exception

        End Try
        Return ds

    End Function


    ''' <summary>
    ''' Same pattern as VariationSummaryGetDataset, but loads the DG summary view; on failure ds is
    ''' returned in whatever state the exception left it.
    ''' </summary>
    Public Shared Function VariationSummaryDGGetDataset(ByVal lngJobID As Long, ByVal intVarNumber As Integer) As DataSet
        Dim ds As DataSet
        Dim da As avwVariationSummaryDGDataAdapter

        Try
            ds = New avwVariationSummaryDGDataSet
            da = New avwVariationSummaryDGDataAdapter
            da.Fill(CType(ds, avwVariationSummaryDGDataSet), lngJobID, intVarNumber)
        Catch ex As Exception

        End Try
        Return ds

    End Function

    ''' <summary>
    ''' Adds one variation summary row for a job and charge type; every numeric argument, the
    ''' variation number included, is passed to the typed row as Decimal. Returns True only when
    ''' Update and Commit both finish without throwing.
    ''' </summary>
    Public Shared Function VariationSummaryInsert(ByVal lngJobID As Long, ByVal lngChargeTypeID As Long, _
                                                    ByVal dblCharge As Double, ByVal dblQuantity As Double, _
                                                    ByVal dblQuoted As Double, ByVal dblVariance As Double, _
                                                    ByVal dblTotal As Double, ByVal dblVarTotal As Double, _
                                                    ByVal intVariationNumber As Integer) As Boolean

        Dim t As New DeklaritTransaction
        Dim ds As New aVariationsSummaryDataSet
        Dim da As New aVariationsSummaryDataAdapter
        Try
            ds.aVariationsSummary.AddaVariationsSummaryRow(lngJobID, lngChargeTypeID, CDec(dblCharge), _
                                                            CDec(dblQuantity), _
                                                            CDec(dblQuoted), _
                                                            CDec(dblVariance), _
                                                            CDec(dblTotal), CDec(dblVarTotal), _
                                                            CDec(intVariationNumber))
            da.Update(ds)
            t.Commit()
            VariationSummaryInsert = True
        Catch ex As Exception
            VariationSummaryInsert = False
        Finally
            ds.Dispose()
            t.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Loads one variation summary row by ID and, like WorkSummaryUpdate, works in two modes:
    ''' blnUpdate True writes charge, quoted, variance, total and variance total, while False writes
    ''' only quantity. Neither mode changes the variation number stored on the row. A missing ID
    ''' makes row 0 throw, and the function returns False.
    ''' </summary>
    Public Shared Function VariationSummaryUpdate(ByVal lngID As Long, ByVal dblChargeRate As Double, _
                                                 ByVal dblQuantity As Double, ByVal dblQuoteUnit As Double, _
                                                 ByVal dblVariance As Double, ByVal dblTotal As Double, _
                                                 ByVal dblVarTotal As Double, ByVal intVariationNumber As Integer, _
                                                 ByVal blnUpdate As Boolean) As Boolean

        Dim t As New DeklaritTransaction
        Dim ds As New aVariationsSummaryDataSet
        Dim da As New aVariationsSummaryDataAdapter
        Try
            da.Fill(ds, lngID)
            If blnUpdate Then
                ds.aVariationsSummary(0).VariationSummaryCharge = CDec(dblChargeRate)
                ds.aVariationsSummary(0).VariationSummaryQuoted = CDec(dblQuoteUnit)
                ds.aVariationsSummary(0).VariationSummaryVariance = CDec(dblVariance)
                ds.aVariationsSummary(0).VariationSummaryTotal = CDec(dblTotal)
                ds.aVariationsSummary(0).VariationSummaryVarianceTotal = CDec(dblVarTotal)
            Else
                ds.aVariationsSummary(0).VariationSummaryQuantity = CDec(dblQuantity)
            End If
            da.Update(ds)
            t.Commit()
            VariationSummaryUpdate = True
        Catch ex As Exception
            VariationSummaryUpdate = False
        Finally
            ds.Dispose()
            t.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns a dataset holding only the JobSectionID column for every section of the job, or
    ''' Nothing if the query throws.
    ''' </summary>
    Public Shared Function QuoteSectionsGetDatasetByJob(ByVal lngJobID As Long) As DataSet
        Dim ds As DataSet
        Dim strSQL As String
        Try
            strSQL = "SELECT JobSectionID FROM aJobSections WHERE(JobID = " & lngJobID & ")"
            ds = SqlHelper.ExecuteDataSet(gConnectionString, CommandType.Text, strSQL)
            Return ds
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Finds a quote section by description through the quote sections view and returns the
    ''' QuoteSectionID of the first row. Returns -1 when nothing matches; if loading throws, the
    ''' function ends without assigning a result and so returns 0, which callers should not read as
    ''' a match.
    ''' </summary>
    Public Shared Function QuoteSectionsCheck(ByVal strDescription As String) As Long
        Dim ds As DataSet
        Try
            ds = New avwQuoteSectionsDataSet
            Dim da As New avwQuoteSectionsDataAdapter
            da.Fill(CType(ds, avwQuoteSectionsDataSet), strDescription)
            If ds.Tables(0).Rows.Count > 0 Then
                QuoteSectionsCheck = CLng(ds.Tables(0).Rows(0).Item("QuoteSectionID"))
            Else
                QuoteSectionsCheck = -1
            End If
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Loads the quote sections view filtered by description; yields Nothing when construction or
    ''' Fill throws.
    ''' </summary>
    Public Shared Function QuoteSectionsGetDataset(ByVal strDescription As String) As DataSet
        Dim ds As DataSet
        Dim da As avwQuoteSectionsDataAdapter

        Try
            ds = New avwQuoteSectionsDataSet
            da = New avwQuoteSectionsDataAdapter

            da.Fill(CType(ds, avwQuoteSectionsDataSet), strDescription)
            Return ds

        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Adds a quote section with its description and code; returns True only when Update and Commit
    ''' complete.
    ''' </summary>
    Public Shared Function QuoteSectionsInsert(ByVal strDescription As String, ByVal strCode As String) As Boolean
        Dim t As New DeklaritTransaction
        Dim ds As New aQuoteSectionsDataSet
        Dim da As New aQuoteSectionsDataAdapter
        Try
            ds.aQuoteSections.AddaQuoteSectionsRow(strDescription, strCode)
            da.Update(ds)
            t.Commit()
            QuoteSectionsInsert = True
        Catch ex As Exception
            QuoteSectionsInsert = False
        Finally
            ds.Dispose()
            t.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Overwrites the description and code of the quote section with the given ID; a missing ID
    ''' makes row 0 throw and the result is False.
    ''' </summary>
    Public Shared Function QuoteSectionsUpdate(ByVal lngID As Long, ByVal strDescription As String, ByVal strCode As String) As Boolean
        Dim t As New DeklaritTransaction
        Dim ds As New aQuoteSectionsDataSet
        Dim da As New aQuoteSectionsDataAdapter
        Try
            da.Fill(ds, lngID)
            ds.aQuoteSections(0).QuoteSectionDescription = strDescription
            ds.aQuoteSections(0).QuoteSectionCode = strCode
            da.Update(ds)
            t.Commit()
            QuoteSectionsUpdate = True
        Catch ex As Exception
            QuoteSectionsUpdate = False
        Finally
            ds.Dispose()
            t.Dispose()
        End Try
    End Function


    ''' <summary>
    ''' Returns the QuoteID of the first row the quote check view gives for the section, -1 when it
    ''' gives none, and 0 when loading throws.
    ''' </summary>
    Public Shared Function QuotesCheck(ByVal lngSectionID As Long) As Long
        Dim ds As DataSet
        Try
            ds = New avwQuoteCheckDataSet
            Dim da As New avwQuoteCheckDataAdapter
            da.Fill(CType(ds, avwQuoteCheckDataSet), lngSectionID)
            If ds.Tables(0).Rows.Count > 0 Then
                QuotesCheck = CLng(ds.Tables(0).Rows(0).Item("QuoteID"))
            Else
                QuotesCheck = -1
            End If
        Catch ex As Exception

        End Try
    End Function


    ''' <summary>
    ''' Builds a quote query whose WHERE clause holds only the filters whose ID is above zero,
    ''' joined with AND. Example: lngJobSectionID 5, lngGroup 0 and lngSectionID 3 give
    ''' "(JobSectionID = 5)AND (QuoteSectionID = 3)", with the group skipped because 0 is not above
    ''' zero. With all three at zero or below, every quote is returned with no ORDER BY; otherwise
    ''' rows are ordered by QuoteGroup.
    ''' </summary>
    Public Shared Function QuotesGetDataset(ByVal lngJobSectionID As Long, ByVal lngGroup As Long, ByVal lngSectionID As Long) As DataSet
        Dim ds As DataSet
        Dim strWhere As String = ""
        Dim strSQL As String

        Try
            If lngJobSectionID > 0 Then
                'edit the where statement
                strWhere = "(JobSectionID = " & lngJobSectionID & ")"
            End If

            If lngGroup > 0 Then
                If String.IsNullOrEmpty(strWhere) Then
                    strWhere = "(QuoteGroup = " & lngGroup & ")"
                Else
                    ' No space is added before AND; the closing parenthesis of the previous
                    ' condition still separates the tokens for SQL Server.
                    strWhere &= "AND (QuoteGroup = " & lngGroup & ")"
                End If
            End If

            If lngSectionID > 0 Then
                If String.IsNullOrEmpty(strWhere) Then
                    strWhere = "(QuoteSectionID = " & lngSectionID & ")"
                Else
                    strWhere &= "AND (QuoteSectionID = " & lngSectionID & ")"
                End If
            End If

            If String.IsNullOrEmpty(strWhere) Then
                strSQL = "SELECT QuoteID, QuoteOrder, QuoteDescription, QuoteOperation, QuoteRate, QuoteUnit, QuoteExt, QuoteExtValue, QuoteSubbie, QuoteERW, QuoteLabour, QuoteTotal, QuoteSectionID, QuoteGroup FROM aQuotes "

            Else
                strSQL = "SELECT QuoteID, QuoteOrder, QuoteDescription, QuoteOperation, QuoteRate, QuoteUnit, QuoteExt, QuoteExtValue, QuoteSubbie, QuoteERW, QuoteLabour, QuoteTotal, QuoteSectionID, QuoteGroup FROM aQuotes WHERE " & strWhere & " ORDER BY QuoteGroup"
            End If
            ds = SqlHelper.ExecuteDataSet(gConnectionString, CommandType.Text, strSQL)

            Return ds


        Catch ex As Exception
            ' Unlike the other readers here, the exception is rethrown with its original stack
            ' trace, so callers must handle query failures themselves.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Uses the same filter building and ordering as QuotesGetDataset but selects a narrower set of
    ''' columns renamed with display aliases such as [Ext Value]; the ID, order, total, section and
    ''' group columns are not returned.
    ''' </summary>
    Public Shared Function QuotesGetDatasetReport(ByVal lngJobSectionID As Long, ByVal lngGroup As Long, ByVal lngSectionID As Long) As DataSet
        Dim ds As DataSet
        Dim strWhere As String = ""
        Dim strSQL As String

        Try
            If lngJobSectionID > 0 Then
                'edit the where statement
                strWhere = "(JobSectionID = " & lngJobSectionID & ")"
            End If

            If lngGroup > 0 Then
                If String.IsNullOrEmpty(strWhere) Then
                    strWhere = "(QuoteGroup = " & lngGroup & ")"
                Else
                    strWhere &= "AND (QuoteGroup = " & lngGroup & ")"
                End If
            End If

            If lngSectionID > 0 Then
                If String.IsNullOrEmpty(strWhere) Then
                    strWhere = "(QuoteSectionID = " & lngSectionID & ")"
                Else
                    strWhere &= "AND (QuoteSectionID = " & lngSectionID & ")"
                End If
            End If

            If String.IsNullOrEmpty(strWhere) Then
                strSQL = "SELECT QuoteOperation AS Operation, QuoteDescription As Description, QuoteRate AS Rate, QuoteUnit AS [Unit], QuoteExt As Ext, QuoteExtValue AS [Ext Value], QuoteSubbie AS [Subbie], QuoteERW AS ERW, QuoteLabour AS Labour FROM aQuotes "

            Else
                strSQL = "SELECT QuoteOperation AS Operation, QuoteDescription As Description, QuoteRate AS Rate, QuoteUnit AS [Unit], QuoteExt As Ext, QuoteExtValue AS [Ext Value], QuoteSubbie AS [Subbie], QuoteERW AS ERW, QuoteLabour AS Labour FROM aQuotes WHERE " & strWhere & " ORDER BY QuoteGroup"
            End If
            ds = SqlHelper.ExecuteDataSet(gConnectionString, CommandType.Text, strSQL)

            Return ds


        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Adds one quote under a quote section and job section. Group and order arrive as Double and
    ''' are stored as Decimal along with the rate, unit and money values; dblTotal is optional and
    ''' defaults to 0.
    ''' </summary>
    Public Shared Function QuotesInsert(ByVal strDescription As String, _
                                            ByVal strOperation As String, _
                                            ByVal dblRate As Double, ByVal dblUnit As Double, _
                                            ByVal dblExt As Double, ByVal dblExtValue As Double, _
                                            ByVal dblSubbie As Double, ByVal dblERW As Double, _
                                            ByVal dblLabour As Double, ByVal dblGroup As Double, _
                                            ByVal dblOrder As Double, ByVal lngSectionID As Long, _
                                            ByVal lngJobSectionID As Long, Optional ByVal dblTotal As Double = 0) As Boolean

        Dim t As New DeklaritTransaction
        Dim ds As New aQuotesDataSet
        Dim da As New aQuotesDataAdapter
        Try
            ds.aQuotes.AddaQuotesRow(strDescription, strOperation, CDec(dblRate), _
                                    CDec(dblUnit), CDec(dblExt), CDec(dblExtValue), _
                                    CDec(dblSubbie), CDec(dblERW), CDec(dblLabour), CDec(dblGroup), _
                                    CDec(dblOrder), lngSectionID, lngJobSectionID)
            ' The typed Add call takes no total, so it is set afterward by column name; the new
            ' row is the only one in this fresh dataset, which puts it at index 0.
            ds.aQuotes.Rows(0)("QuoteTotal") = CDec(dblTotal)
            da.Update(ds)
            t.Commit()
            QuotesInsert = True
        Catch ex As Exception
            QuotesInsert = False
        Finally
            ds.Dispose()
            t.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Deletes a quote by ID and returns True whenever the statement runs without throwing, even if
    ''' no row had that ID.
    ''' </summary>
    Public Shared Function QuotesDelete(ByVal lngQuoteID As Long) As Boolean
        Dim strSQL As String

        Try
            strSQL = "DELETE FROM aQuotes WHERE(QuoteID = " & lngQuoteID & ")"
            SqlHelper.ExecuteNonQuery(gConnectionString, CommandType.Text, strSQL)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Updates one quote by ID through a plain SqlDataAdapter rather than the typed adapters, and
    ''' without a DeklaritTransaction. SqlCommandBuilder derives the UPDATE command from the SELECT
    ''' * query, which works only when the selected columns include the table's primary key.
    ''' </summary>
    Public Shared Function QuotesUpdate(ByVal lngID As Long, ByVal strDescription As String, _
                                           ByVal strOperation As String, _
                                           ByVal dblRate As Double, ByVal dblUnit As Double, _
                                           ByVal dblExt As Double, ByVal dblExtValue As Double, _
                                           ByVal dblSubbie As Double, ByVal dblERW As Double, _
                                           ByVal dblLabour As Double, ByVal dblTotal As Double, ByVal lngSectionID As Long) As Boolean

        Dim objCB As System.Data.SqlClient.SqlCommandBuilder
        Dim objConn As New SqlConnection
        Dim objDA As SqlDataAdapter
        Dim strSQL As String
        Dim ds As New DataSet
        Dim dr As DataRow
        Dim RecCount As Integer = 0
        QuotesUpdate = True
        Try
            strSQL = "SELECT * FROM aQuotes WHERE QuoteID = " & lngID
            objConn.ConnectionString = gConnectionString
            objConn.Open()

            objDA = New SqlDataAdapter(strSQL, objConn)
            objCB = New SqlCommandBuilder(objDA)

            objDA.Fill(ds, "aQuotes")
            ' If no quote has the ID, nothing is written and the function still returns True; only
            ' an exception gives False.
            If ds.Tables(0).Rows.Count > 0 Then
                ds.Tables("aQuotes").Rows(0)("QuoteDescription") = strDescription
                ' Passing Nothing for strOperation keeps the stored operation, while every other
                ' column set in this block is overwritten.
                If strOperation IsNot Nothing Then ds.Tables("aQuotes").Rows(0)("QuoteOperation") = strOperation
                ds.Tables("aQuotes").Rows(0)("QuoteRate") = dblRate
                ds.Tables("aQuotes").Rows(0)("QuoteUnit") = dblUnit
                ds.Tables("aQuotes").Rows(0)("QuoteExt") = dblExt
                ds.Tables("aQuotes").Rows(0)("QuoteExtValue") = dblExtValue
                ds.Tables("aQuotes").Rows(0)("QuoteSubbie") = dblSubbie
                ds.Tables("aQuotes").Rows(0)("QuoteERW") = dblERW
                ds.Tables("aQuotes").Rows(0)("QuoteLabour") = dblLabour
                ds.Tables("aQuotes").Rows(0)("QuoteSectionID") = lngSectionID
                ds.Tables("aQuotes").Rows(0)("QuoteTotal") = dblTotal
                objDA.Update(ds, "aQuotes")
            End If
            QuotesUpdate = True
        Catch ex As Exception
            ' Failures are written through LogError with a bracketed timestamp, and the caller
            ' receives False.
            LogError("[" & Now & "] Quotes Update - " & ex.Message)
            QuotesUpdate = False

        End Try
        ' The connection is closed after the Try block, on the success path and after a caught
        ' exception alike.
        objConn.Close()
    End Function
    ''' <summary>
    ''' Looks up a quote material for a job section and part through the material check view and
    ''' returns its QuoteMaterialID. Both no match and a failed load return 0, so a 0 result does
    ''' not tell the two apart.
    ''' </summary>
    Public Shared Function QuoteMaterialsCheck(ByVal lngJobSectionID As Long, ByVal lngPartID As Long) As Long
        Dim ds As DataSet
        Try
            ds = New avwQuoteMaterialCheckDataSet
            Dim da As New avwQuoteMaterialCheckDataAdapter
            da.Fill(CType(ds, avwQuoteMaterialCheckDataSet), lngJobSectionID, lngPartID)
            If ds.Tables(0).Rows.Count > 0 Then
                QuoteMaterialsCheck = CLng(ds.Tables(0).Rows(0).Item("QuoteMaterialID"))
            Else
                QuoteMaterialsCheck = 0
            End If
        Catch ex As Exception

        End Try
    End Function


End Class
