' Rebuilds the traceability records for the current job every time the form loads, then shows them
' in a grid that can be exported to Excel. CreateTraceability first deletes the job's rows, then
' writes two rows per weld, one for each joined part. Each row carries the weld's tests, NDT
' result and up to four welders. EditTraceabilityTable then pads welder, procedure, batch and heat
' cert text that repeats from one weld to the next. Populatedg binds the grid, and
' dg_InitializeLayout sets its captions, widths and cell merging. The order delete, insert, pad,
' bind matters: each step works on what the one before it left in the table.
Imports Microsoft.VisualBasic
Imports Infragistics.Win.UltraWinGrid
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Public Class frmTraceabilityView

    ''' <summary>
    ''' Builds the job's rows from the weld, test and welder-link tables and stores them through
    ''' TraceabilityInsert. It has no error handling, so any exception from a query or conversion
    ''' ends the whole rebuild. In that case the rows already inserted for earlier welds stay in the
    ''' table.
    ''' </summary>
    Private Sub CreateTraceability()

        Dim dsMain As New DataSet
        Dim dsTests As New DataSet
        Dim dsEmployees As New DataSet

        Dim dtWeldDate As Date

        Dim jobno As Long

        Dim str As String
        Dim sq As String
        Dim strWeldNumber As String
        Dim bIsVisual, bVisual As Boolean

        ' Holds the values of the first part of the current weld, and the next block holds the
        ' second part. They are reassigned for each weld before either insert uses them.
        Dim strHeatCert1 As String = ""
        Dim strPart1 As String = ""
        Dim strHeat1 As String = ""
        Dim strPart1UniqID As String = ""
        Dim strPass1 As String = ""
        Dim strHeatCert2 As String = ""
        Dim strPart2 As String = ""
        Dim strHeat2 As String = ""
        Dim strPart2UniqID As String = ""
        Dim strPass2 As String = ""
        'test fields
        Dim strRT As String = ""
        Dim strMT As String = ""
        Dim strUT As String = ""
        'NDT Report No
        Dim strNDTReportNo As String = ""

        Dim strNDTResult As String = ""

        Dim strDrawing As String = ""
        Dim strSpool As String = ""

        'welder fields
        Dim strWelder1 As String = ""
        Dim strWelder2 As String = ""
        Dim strWelder3 As String = ""
        Dim strWelder4 As String = ""
        Dim strPassDescription1 As String = ""
        Dim strPassDescription2 As String = ""
        Dim strPassDescription3 As String = ""
        Dim strPassDescription4 As String = ""
        Dim strProcess1 As String = ""
        Dim strProcess2 As String = ""
        Dim strProcess3 As String = ""
        Dim strProcess4 As String = ""

        Dim strBatchNo As String = ""
        Dim strPart2BatchNumber As String = ""
        Dim SpoolNumberTmp As String = ""
        Dim strBatchTmp1 As String = ""
        Dim strPass As String = ""
        Dim strTest As String = ""
        Dim strProcedure As String = ""

        'delete all records before creating
        DeleteTraceabilityRecords(ApplicationVariables.gJobID)

        ' Because these are inner joins, a weld with no matching spool or procedure is left out
        ' entirely. The ORDER BY on WeldOrder fixes the order in which the rows are inserted
        ' below.
        str = "SELECT aJobs.JobID, aSpools.SpoolNumber, aWelds.WeldNumber," _
        & " aWelds.WeldDate, aProcedures.ProcedureDescription," _
        & " aWelds.WeldPart1Description," _
        & " aWelds.WeldPart1HeatNumber, aWelds.WeldPart1HeatCert," _
        & " aWelds.WeldPart1BatchNumber, aWelds.WeldPart1Index," _
        & " aWelds.WeldPart2Description," _
        & " aWelds.WeldPart2HeatNumber, aWelds.WeldPart2HeatCert," _
        & " aWelds.WeldPart2BatchNumber, aWelds.WeldPart2Index," _
        & " aWelds.WeldOrder," _
        & " aWelds.WeldIsInspected, aWelds.WeldID, aWelds.WeldPart1ID," _
        & " aWelds.WeldPart2ID, aWelds.WeldNDTReportName," _
        & " aWelds.WeldNDTResultPass, aWelds.WeldNDTResultDNC," _
        & " aWelds.WeldDrawing" _
        & " FROM aJobs INNER JOIN aSpools ON aJobs.JobID = aSpools.JobID" _
        & " INNER JOIN aWelds ON aSpools.SpoolID = aWelds.SpoolID" _
        & " INNER JOIN aProcedures ON aWelds.WeldProcedureID = aProcedures.ProcedureID" _
        & " WHERE(aJobs.JobID = " & (ApplicationVariables.gJobID) & ")" _
        & " ORDER BY aWelds.WeldOrder"


        dsMain = clsDatabaseFunctions.SQLExecuteDataset(str)

        jobno = ApplicationVariables.gJobID

        ' Runs two further queries for each weld, so a job with 40 welds makes 80 extra round
        ' trips.
        For i As Integer = 0 To dsMain.Tables(0).Rows.Count - 1

            ' Ordering by PassID decides which welder link fills which of the four welder slots
            ' further down.
            sq = "SELECT xContacts.ContactCode, aWeldEmployeeLink.WeldID," _
            & " aProcesses.ProcessDescription, aPasses.PassDescription" _
            & " FROM aWeldEmployeeLink INNER JOIN xContacts ON aWeldEmployeeLink.WeldEmployeeLinkEmployeeID = xContacts.ContactID" _
            & " INNER JOIN aProcesses ON aWeldEmployeeLink.WeldEmployeeLinkProcessID = aProcesses.ProcessID" _
            & " INNER JOIN aPasses ON aWeldEmployeeLink.WeldEmployeeLinkPassID = aPasses.PassID" _
            & " WHERE(aWeldEmployeeLink.WeldID = " & (dsMain.Tables(0).Rows(i).Item("WeldID")) & ") " _
            & "ORDER BY aPasses.PassID"

            dsEmployees = clsDatabaseFunctions.SQLExecuteDataset(sq)

            'weldtests

            str = "SELECT  aTests.TestDescription, aWeldTests.WeldID" _
            & " FROM aWeldTests INNER JOIN aTests ON aWeldTests.WeldTestTestID = aTests.TestID" _
             & " WHERE(aWeldTests.WeldID = " & (dsMain.Tables(0).Rows(i).Item("WeldID")) & ")"


            ' Only the TestDescription column of this result is read, in the loop that maps tests
            ' to flags.
            dsTests = clsDatabaseFunctions.SQLExecuteDataset(str)

            'set first part
            strWeldNumber = dsMain.Tables(0).Rows(i).Item("WeldNumber")

            ' These columns are assigned to Date, Boolean and String variables by implicit
            ' conversion. A DBNull in any of them raises an exception, which ends the rebuild.
            dtWeldDate = (dsMain.Tables(0).Rows(i).Item("WeldDate"))

            bIsVisual = (dsMain.Tables(0).Rows(i).Item("WeldIsInspected"))

            strNDTReportNo = (dsMain.Tables(0).Rows(i).Item("WeldNDTReportName"))

            strProcedure = (dsMain.Tables(0).Rows(i).Item("ProcedureDescription"))

            ' Reset for each weld so that a weld with neither flag set stores an empty result
            ' instead of the previous weld's value.
            strNDTResult = ""

            bVisual = (dsMain.Tables(0).Rows(i).Item("WeldNDTResultPass"))

            If bVisual = True Then
                strNDTResult = "Yes"
            End If

            ' Checked after the pass flag, so DNC wins when both are set. For example, Pass=True
            ' and DNC=True gives "DNC", Pass=True alone gives "Yes", and neither gives "".
            bVisual = (dsMain.Tables(0).Rows(i).Item("WeldNDTResultDNC"))

            If bVisual = True Then
                strNDTResult = "DNC"
            End If


            strDrawing = (dsMain.Tables(0).Rows(i).Item("WeldDrawing"))

            strSpool = (dsMain.Tables(0).Rows(i).Item("SpoolNumber"))

            strHeatCert1 = (dsMain.Tables(0).Rows(i).Item("WeldPart1HeatCert"))

            strPart1 = (dsMain.Tables(0).Rows(i).Item("WeldPart1Description"))

            strHeat1 = (dsMain.Tables(0).Rows(i).Item("WeldPart1HeatNumber"))

            strPart1UniqID = (dsMain.Tables(0).Rows(i).Item("WeldPart1ID"))

            strPass1 = (dsMain.Tables(0).Rows(i).Item("WeldPart1Index"))

            strBatchNo = (dsMain.Tables(0).Rows(i).Item("WeldPart1BatchNumber"))

            'set second part
            strHeatCert2 = (dsMain.Tables(0).Rows(i).Item("WeldPart2HeatCert"))

            strPart2 = (dsMain.Tables(0).Rows(i).Item("WeldPart2Description"))

            strHeat2 = (dsMain.Tables(0).Rows(i).Item("WeldPart2HeatNumber"))

            strPart2UniqID = (dsMain.Tables(0).Rows(i).Item("WeldPart2ID"))

            strPass2 = (dsMain.Tables(0).Rows(i).Item("WeldPart2Index"))

            strPart2BatchNumber = (dsMain.Tables(0).Rows(i).Item("WeldPart2BatchNumber"))

            ' Cleared for each weld, because the loop below only ever sets these flags and never
            ' clears them.
            strRT = ""
            strMT = ""
            strUT = ""


            ' Maps MPI to "MP", UT to "UT" and RT to "RT". A description listed twice just sets
            ' the same flag again, and any other description leaves all three flags unchanged.
            For j As Integer = 0 To dsTests.Tables(0).Rows.Count - 1

                Select Case dsTests.Tables(0).Rows(j).Item("TestDescription")
                    Case "MPI"
                        strMT = "MP"
                    ' DPI is matched here but sets no field.
                    Case "DPI"

                    Case "UT"
                        strUT = "UT"
                    Case "RT"
                        strRT = "RT"
                End Select

            Next

            strPass = ""
            strTest = ""

            ' Cleared so that a weld with fewer welder links than the previous weld does not
            ' inherit that weld's extra welders, passes or processes.
            strWelder1 = ""
            strWelder2 = ""
            strWelder3 = ""
            strWelder4 = ""
            strPassDescription1 = ""
            strPassDescription2 = ""
            strPassDescription3 = ""
            strPassDescription4 = ""
            strProcess1 = ""
            strProcess2 = ""
            strProcess3 = ""
            strProcess4 = ""

            ' The row index chooses the slot: row 0 fills slot 1, up to row 3 for slot 4. For
            ' example, with five links the fifth one is ignored, and with two links slots 3 and 4
            ' stay empty.
            For j As Integer = 0 To dsEmployees.Tables(0).Rows.Count - 1

                Select Case j

                    Case 0
                        strWelder1 = dsEmployees.Tables(0).Rows(j).Item("ContactCode")
                        strPassDescription1 = dsEmployees.Tables(0).Rows(j).Item("PassDescription")
                        strProcess1 = dsEmployees.Tables(0).Rows(j).Item("ProcessDescription")

                    Case 1
                        strWelder2 = dsEmployees.Tables(0).Rows(j).Item("ContactCode")
                        strPassDescription2 = dsEmployees.Tables(0).Rows(j).Item("PassDescription")
                        strProcess2 = dsEmployees.Tables(0).Rows(j).Item("ProcessDescription")

                    Case 2
                        strWelder3 = dsEmployees.Tables(0).Rows(j).Item("ContactCode")
                        strPassDescription3 = dsEmployees.Tables(0).Rows(j).Item("PassDescription")
                        strProcess3 = dsEmployees.Tables(0).Rows(j).Item("ProcessDescription")

                    Case 3
                        strWelder4 = dsEmployees.Tables(0).Rows(j).Item("ContactCode")
                        strPassDescription4 = dsEmployees.Tables(0).Rows(j).Item("PassDescription")
                        strProcess4 = dsEmployees.Tables(0).Rows(j).Item("ProcessDescription")

                End Select

            Next

            'ADD fist part to traceability table
            clsDatabaseFunctions.TraceabilityInsert(jobno, strWeldNumber, dtWeldDate, strHeatCert1, strPart1, _
                                                    strHeat1, strPart1UniqID, strPass1, _
                                                    bIsVisual, strRT, strMT, _
                                                    strUT, strNDTReportNo, strNDTResult, _
                                                    strDrawing, strSpool, strWelder1, _
                                                    strWelder2, strWelder3, strWelder4, _
                                                    strPassDescription1, strPassDescription2, strPassDescription3, strPassDescription4, _
                                                    strProcess1, strProcess2, strProcess3, strProcess4, strBatchNo, _
                                                    strBatchTmp1, strPass, strTest, strProcedure)

            ' Together with the insert above, stores part 1 and then part 2 with identical
            ' weld-level values; only the part fields and the batch number differ.
            ' EditTraceabilityTable reads rows in these pairs, with part 1 at the even index.
            clsDatabaseFunctions.TraceabilityInsert(jobno, strWeldNumber, dtWeldDate, strHeatCert2, strPart2, _
                                                    strHeat2, strPart2UniqID, strPass2, _
                                                    bIsVisual, strRT, strMT, _
                                                    strUT, strNDTReportNo, strNDTResult, _
                                                    strDrawing, strSpool, strWelder1, _
                                                    strWelder2, strWelder3, strWelder4, _
                                                    strPassDescription1, strPassDescription2, strPassDescription3, strPassDescription4, _
                                                    strProcess1, strProcess2, strProcess3, strProcess4, strPart2BatchNumber, _
                                                    strBatchTmp1, strPass, strTest, strProcedure)


        Next

        ' Runs only after every weld has been inserted, because the padding compares each weld
        ' with the one before it.
        EditTraceabilityTable(ApplicationVariables.gJobID)

    End Sub

    ''' <summary>
    ''' Pads welder, procedure, batch and heat cert values that repeat from one weld to the next,
    ''' writing the padded text back to the later weld, whose part 2 row keeps its own batch and heat cert.
    ''' </summary>
    Private Sub EditTraceabilityTable(ByVal lngID As Long)

        Dim ds As DataSet
        ' The "last" variables start as Nothing. On the first even row they are seeded from row
        ' i-1, which is part 2 of the previous weld.
        Dim strBatchNumber, strHeatCertNo, strWeldProcedure, strWelderID, lastValueHeatCert, lastValueBatchNo, lastValueWeldProcedure, lastvalueWelder As String

        Dim i As Integer

        ' Number of trailing spaces for the next match. It goes up on each consecutive match and
        ' drops back to 1 on a mismatch.
        Dim iWelderCount As Integer = 1

        Dim iProcedureCount As Integer = 1

        Dim iBatchCount As Integer = 1

        Dim iHeatCount As Integer = 1

        ' Values are read from this one snapshot throughout. The updates below never change what
        ' later iterations read from ds.
        ds = clsDatabaseFunctions.TraceabilityGetDataset(lngID, ApplicationVariables.gSpoolID)

        ' The Catch is empty, so any failure stops the padding silently and leaves earlier updates
        ' in place. Examples are a DBNull cell or Rows(i + 1) past the end when the row count is
        ' odd.
        Try

            ' Starts at 1 and acts only on even i, so row i is part 1 of a later weld, row i+1 is
            ' its part 2, and row i-1 is the previous weld's part 2. With only one weld (2 rows),
            ' nothing is changed.
            For i = 1 To ds.Tables(0).Rows.Count - 1
                If i Mod 2 = 0 Then

                    ' Seeds the comparison value only while strWelderID is still empty. That is
                    ' the first pass, or after a weld whose welder ID was empty.
                    If String.IsNullOrEmpty(strWelderID) Then
                        lastvalueWelder = ds.Tables(0).Rows((i - 1)).Item("TraceabilityWelderID1")
                    End If

                    strWelderID = ds.Tables(0).Rows(i).Item("TraceabilityWelderID1")

                    ' Compares against the last stored text, which may already be padded. For
                    ' example, with welder A on welds 1 to 3, weld 2 becomes "A " and weld 3
                    ' compares "A" with "A ". That is a mismatch, so weld 3 stays "A" and the
                    ' count resets.
                    If strWelderID = lastvalueWelder Then

                        ' Trailing spaces make the text differ from its neighbor, so grid columns
                        ' that merge equal values, such as Welder ID, show the welds as separate
                        ' cells.
                        strWelderID = ds.Tables(0).Rows(i).Item("TraceabilityWelderID1") & Space(iWelderCount)

                        ' Each update writes all four values, so the procedure, batch and heat
                        ' cert not yet handled in this iteration are passed as each row holds them.
                        ' A later branch in the same iteration rewrites both rows with the newer
                        ' values.
                        clsDatabaseFunctions.TraceabilityUpdate(ds.Tables(0).Rows(i).Item("TraceabilityID"), strWelderID, ds.Tables(0).Rows(i).Item("TraceabilityProcedure"), ds.Tables(0).Rows(i).Item("TraceabilityBatch1"), ds.Tables(0).Rows(i).Item("TraceabilityHeatCert"))

                        clsDatabaseFunctions.TraceabilityUpdate(ds.Tables(0).Rows(i + 1).Item("TraceabilityID"), strWelderID, ds.Tables(0).Rows(i).Item("TraceabilityProcedure"), ds.Tables(0).Rows(i + 1).Item("TraceabilityBatch1"), ds.Tables(0).Rows(i + 1).Item("TraceabilityHeatCert"))

                        ' This count only matters after a run of matches; as the trace above
                        ' shows, a mismatch on the next weld resets it.
                        iWelderCount = iWelderCount + 1

                    Else

                        iWelderCount = 1

                    End If

                    ' Stores the padded or unpadded text actually written, and the next even row
                    ' compares against it.
                    lastvalueWelder = strWelderID

                    ' The same seeding, compare and pad pattern as for the welder, applied to the
                    ' procedure. Both rows of the weld receive the padded procedure.
                    If String.IsNullOrEmpty(strWeldProcedure) Then
                        lastValueWeldProcedure = ds.Tables(0).Rows((i - 1)).Item("TraceabilityProcedure")
                    End If

                    strWeldProcedure = ds.Tables(0).Rows(i).Item("TraceabilityProcedure")

                    If strWeldProcedure = lastValueWeldProcedure Then

                        strWeldProcedure = ds.Tables(0).Rows(i).Item("TraceabilityProcedure") & Space(iProcedureCount)

                        ' The welder text from the block above is passed again, so this update
                        ' keeps any padding that block already wrote.
                        clsDatabaseFunctions.TraceabilityUpdate(ds.Tables(0).Rows(i).Item("TraceabilityID"), strWelderID, strWeldProcedure, ds.Tables(0).Rows(i).Item("TraceabilityBatch1"), ds.Tables(0).Rows(i).Item("TraceabilityHeatCert"))

                        clsDatabaseFunctions.TraceabilityUpdate(ds.Tables(0).Rows(i + 1).Item("TraceabilityID"), strWelderID, strWeldProcedure, ds.Tables(0).Rows(i + 1).Item("TraceabilityBatch1"), ds.Tables(0).Rows(i + 1).Item("TraceabilityHeatCert"))

                        iProcedureCount = iProcedureCount + 1

                    Else

                        iProcedureCount = 1

                    End If

                    lastValueWeldProcedure = strWeldProcedure

                    ' The batch padding reaches only part 1 (row i). Row i+1 is rewritten with its
                    ' own batch unchanged, because each part has its own batch number.
                    If String.IsNullOrEmpty(strBatchNumber) Then
                        lastValueBatchNo = ds.Tables(0).Rows((i - 1)).Item("TraceabilityBatch1")
                    End If

                    strBatchNumber = ds.Tables(0).Rows(i).Item("TraceabilityBatch1")

                    If strBatchNumber = lastValueBatchNo Then

                        strBatchNumber = ds.Tables(0).Rows(i).Item("TraceabilityBatch1") & Space(iBatchCount)

                        clsDatabaseFunctions.TraceabilityUpdate(ds.Tables(0).Rows(i).Item("TraceabilityID"), strWelderID, strWeldProcedure, strBatchNumber, ds.Tables(0).Rows(i).Item("TraceabilityHeatCert"))

                        ' This rewrite of part 2 carries the welder and procedure chosen above and
                        ' keeps its stored batch and heat cert.
                        clsDatabaseFunctions.TraceabilityUpdate(ds.Tables(0).Rows(i + 1).Item("TraceabilityID"), strWelderID, strWeldProcedure, ds.Tables(0).Rows(i + 1).Item("TraceabilityBatch1"), ds.Tables(0).Rows(i + 1).Item("TraceabilityHeatCert"))

                        iBatchCount = iBatchCount + 1

                    Else

                        iBatchCount = 1

                    End If

                    lastValueBatchNo = strBatchNumber

                    ' The heat cert is handled like the batch: only row i is padded, and row i+1
                    ' keeps its own heat cert.
                    If String.IsNullOrEmpty(strHeatCertNo) Then
                        lastValueHeatCert = ds.Tables(0).Rows((i - 1)).Item("TraceabilityHeatCert")
                    End If

                    strHeatCertNo = ds.Tables(0).Rows(i).Item("TraceabilityHeatCert")

                    If strHeatCertNo = lastValueHeatCert Then

                        strHeatCertNo = ds.Tables(0).Rows(i).Item("TraceabilityHeatCert") & Space(iHeatCount)

                        ' This last update for row i carries every padded value from this
                        ' iteration. That is why the four blocks must stay in this order.
                        clsDatabaseFunctions.TraceabilityUpdate(ds.Tables(0).Rows(i).Item("TraceabilityID"), strWelderID, strWeldProcedure, strBatchNumber, strHeatCertNo)

                        clsDatabaseFunctions.TraceabilityUpdate(ds.Tables(0).Rows(i + 1).Item("TraceabilityID"), strWelderID, strWeldProcedure, ds.Tables(0).Rows(i + 1).Item("TraceabilityBatch1"), ds.Tables(0).Rows(i + 1).Item("TraceabilityHeatCert"))

                        iHeatCount = iHeatCount + 1

                    Else

                        iHeatCount = 1

                    End If

                    lastValueHeatCert = strHeatCertNo

                End If

            Next

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Clears every traceability row of the given job, so reloading the form rebuilds the table
    ''' instead of appending a second copy.
    ''' </summary>
    Private Sub DeleteTraceabilityRecords(ByVal lngID As Long)

        Dim Q As String

        Q = "DELETE FROM aTraceability WHERE JobID = " & lngID

        clsDatabaseFunctions.SQLExecuteNonQuery(Q)

    End Sub

    ''' <summary>
    ''' Writes the grid's current rows to an .xls file the user picks, and reports the result in
    ''' lblMsg.
    ''' </summary>
    Private Sub Export()

        Dim ets As New ExportOptions
        Dim dlg As New SaveFileDialog

        Dim sFileName As String
        Dim ExeFormatOptionsUsed As ExcelFormatOptions


        Try
            ' DoEvents lets the label repaint before the modal save dialog opens.
            lblMsg.Text = "Please wait..."
            Application.DoEvents()

            dlg.InitialDirectory = "c:\"
            dlg.Filter = "xls files (*.xls)|*.xls|All files (*.*)|*.*"
            dlg.FilterIndex = 1
            dlg.RestoreDirectory = True

            ' If the user cancels, sFileName stays Nothing, and the check below ends the export.
            If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                sFileName = dlg.FileName
            End If

            ' Exit Sub still runs the Finally block, so the dialog is disposed on cancel as well.
            If String.IsNullOrEmpty(sFileName) Then
                lblMsg.Text = "Grid Exported Cancelled..."
                Exit Sub
            End If

            ExeFormatOptionsUsed = New ExcelFormatOptions
            ExeFormatOptionsUsed.ExcelUseConstantColumnWidth = True


            ExeFormatOptionsUsed.ExcelAreaGroupNumber = 2

            ExeFormatOptionsUsed.ExcelAreaType = CrystalDecisions.[Shared].AreaSectionKind.GroupHeader

            ets.FormatOptions = ExeFormatOptionsUsed


            ' Errors from writing the file, such as a locked target, are caught and shown in the
            ' label.
            ExcelExporter.Export(dg, sFileName)
            lblMsg.Text = "Grid Exported Successfully..."
        Catch ex As Exception
            lblMsg.Text = "Grid Exported was Unsuccessfully... " & ex.Message
        Finally
            dlg.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Binds the grid to the rows TraceabilityGetDataset returns for the current job and spool.
    ''' Binding raises InitializeLayout, where the columns are configured.
    ''' </summary>
    Private Sub Populatedg()

        Dim ds As DataSet
        ds = clsDatabaseFunctions.TraceabilityGetDataset(ApplicationVariables.gJobID, ApplicationVariables.gSpoolID)
        dg.DataSource = ds
        dg.DataBind()

    End Sub

    ''' <summary>
    ''' Sets how the bound traceability columns look. Each column is looked up by name.
    ''' </summary>
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4

        dg.DisplayLayout.Scrollbars = Infragistics.Win.UltraWinGrid.Scrollbars.Both

        Try

            ' If a column named here is missing, the empty Catch swallows the error and every
            ' setting after it is skipped.
            With dg.DisplayLayout.Bands(0)


                .Columns("TraceabilityWeldNumber").Header.Caption = "Weld No."
                .Columns("TraceabilityWeldNumber").Width = 50
                ' MergedCellStyle.Always joins vertically adjacent cells with equal values into
                ' one. That is why EditTraceabilityTable adds trailing spaces to repeated values.
                .Columns("TraceabilityWeldNumber").MergedCellStyle = Infragistics.Win.UltraWinGrid.MergedCellStyle.Always

                .Columns("TraceabilityWelderID1").Header.Caption = "Welder ID"
                .Columns("TraceabilityWelderID1").Width = 50
                .Columns("TraceabilityWelderID1").MergedCellStyle = Infragistics.Win.UltraWinGrid.MergedCellStyle.Always

                .Columns("TraceabilityWeldDate").Header.Caption = "Date"
                .Columns("TraceabilityWeldDate").Width = 80
                .Columns("TraceabilityWeldDate").MergedCellEvaluationType = Infragistics.Win.UltraWinGrid.MergedCellEvaluationType.MergeSameValue

                .Columns("TraceabilityProcedure").Header.Caption = "Weld Proc."
                .Columns("TraceabilityProcedure").Width = 80
                .Columns("TraceabilityProcedure").MergedCellStyle = Infragistics.Win.UltraWinGrid.MergedCellStyle.Always

                .Columns("TraceabilityBatch1").Header.Caption = "Batch No."
                .Columns("TraceabilityBatch1").Width = 100


                .Columns("TraceabilityHeatCert").Header.Caption = "Heat Cert"
                .Columns("TraceabilityHeatCert").Width = 100


                .Columns("TraceabilityPart").Header.Caption = "Part"
                .Columns("TraceabilityPart").Width = 350

                .Columns("TraceabilityHeatNo").Header.Caption = "Heat No."
                .Columns("TraceabilityHeatNo").Width = 100


                .Columns("TraceabilityPartUniqID").Header.Caption = "Uniq ID"
                .Columns("TraceabilityPartUniqID").Width = 100

                .Columns("TraceabilityIsVisual").Header.Caption = "Visual"
                .Columns("TraceabilityIsVisual").Width = 50

                .Columns("TraceabilityPass1").Header.Caption = "Pass"
                .Columns("TraceabilityPass1").Width = 80

                .Columns("TraceabilityRT").Header.Caption = "RT"
                .Columns("TraceabilityRT").Width = 50
                .Columns("TraceabilityRT").MergedCellStyle = Infragistics.Win.UltraWinGrid.MergedCellStyle.Always

                .Columns("TraceabilityMP").Header.Caption = "MP"
                .Columns("TraceabilityMP").Width = 50
                .Columns("TraceabilityMP").MergedCellStyle = Infragistics.Win.UltraWinGrid.MergedCellStyle.Always

                .Columns("TraceabilityUT").Header.Caption = "UT"
                .Columns("TraceabilityUT").Width = 50
                .Columns("TraceabilityUT").MergedCellStyle = Infragistics.Win.UltraWinGrid.MergedCellStyle.Always

                .Columns("TraceabilityNDTReportNo").Header.Caption = "Rpt No."
                .Columns("TraceabilityNDTReportNo").Width = 100
                .Columns("TraceabilityNDTReportNo").MergedCellStyle = Infragistics.Win.UltraWinGrid.MergedCellStyle.Always

                .Columns("TraceabilityNDTResult").Header.Caption = "Result"
                .Columns("TraceabilityNDTResult").Width = 80
                .Columns("TraceabilityNDTResult").MergedCellStyle = Infragistics.Win.UltraWinGrid.MergedCellStyle.Always

                .Columns("TraceabilityDrawing").Header.Caption = "Drawing"
                .Columns("TraceabilityDrawing").Width = 100
                .Columns("TraceabilityDrawing").MergedCellStyle = Infragistics.Win.UltraWinGrid.MergedCellStyle.Always

                .Columns("TraceabilitySpoolNumber").Header.Caption = "Spool"
                .Columns("TraceabilitySpoolNumber").Width = 80
                .Columns("TraceabilitySpoolNumber").MergedCellStyle = Infragistics.Win.UltraWinGrid.MergedCellStyle.Always

                ' The key columns stay bound but hidden.
                .Columns("JobID").Hidden = True
                .Columns("TraceabilityID").Hidden = True


            End With


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The rebuild must finish before Populatedg, or the grid would show the rows from the previous
    ''' rebuild.
    ''' </summary>
    Private Sub frmTraceabilityView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lblMsg.Text = ""
        'create traceability table based on the jobnumber
        CreateTraceability()

        Populatedg()

    End Sub

    ''' <summary>
    ''' Acts on the clicked item's caption, so the text here must match the explorer bar items
    ''' exactly.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Select Case e.Item.Text
            ' This item is matched but does nothing.
            Case "Print Quote"

            Case "Excel"
                Export()
            Case "Exit"
                Me.Close()
        End Select

    End Sub

End Class
