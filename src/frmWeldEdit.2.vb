' Loads a weld and its spool into the edit form, fills the lookup combos, and saves the weld as a
' plain edit, a copy or a repair. SaveData works out the weld number and order number, then
' inserts or updates the weld row, then links the weld into a free weld slot of each chosen job
' part through InsertWelds. The methods share form-level state: gWeldID, gSpoolID, gJobID and
' gWeldIsField, plus lngPart1Original and lngPart2Original, which record the parts the weld was
' last linked to. PopluateForm sets those originals and SaveData refreshes them.
' cmbPart1_ValueChanged reads them to unlink the weld from a part that is being replaced.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports ValtatiaGeneric

Partial Public Class frmWeldEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns False as soon as the insert or update reports failure, and True once the row is
    ''' written and both parts are linked. Copy and repair both reset gWeldID to 0, so those saves
    ''' always take the insert path and create a new row.
    ''' </summary>
    Private Function SaveData(ByVal blnIsCopy As Boolean, ByVal blnIsRepair As Boolean) As Boolean

        Dim strWeldNumber As String = txtWeldNumber.Text
        ' Passed as the weld order to WeldsInsert or WeldsUpdate; for a plain save it stays 0
        ' until the fallback below fills it.
        Dim intToDeleteOrderNumber As Integer

        'if this is a repair, add an R to the weld number
        If blnIsRepair = True Then
            ' For example, weld "W12" is saved as "RW12", and GetNextOrderNumber treats any prefix
            ' containing R as a repair.
            strWeldNumber = "R" & strWeldNumber

            'get the weld order number that is to be deleted
            intToDeleteOrderNumber = GetNextOrderNumber(gSpoolID, strWeldNumber, blnIsRepair)

            'reset the gWeldID because this should be a new weld
            gWeldID = 0

            'get the ID of the old weld
            Dim lngToDeleteID As Long = WeldGetWeldID(gSpoolID, txtWeldNumber.Text)

            'flag the original weld as a repair
            WeldsRepair(lngToDeleteID, False, True)
        End If

        'if this is a copy, get the next weld number
        If blnIsCopy = True Then
            ' Zeroing gWeldID makes GetNextOrderNumber take its "new weld" branch and makes the
            ' save insert a new row.
            gWeldID = 0
            Dim strNumber As String()
            ' Text before the first W is the prefix, so "FW4" gives "F" and "4", and "RFW4" gives
            ' "RF" and "4".
            strNumber = Split(strWeldNumber, "W")

            ' A copy of a field weld keeps the FW prefix and takes the next field number. Any R
            ' added for a repair is dropped here because the number is rebuilt.
            If InStr(strNumber(0), "F") > 0 Then
                strWeldNumber = "FW" & WeldGetNumber(gSpoolID, True)
            Else
                'get new number
                strWeldNumber = "W" & WeldGetNumber(gSpoolID, False)
            End If

            'get the next order id
            intToDeleteOrderNumber = GetNextOrderNumber(gSpoolID, strWeldNumber, blnIsRepair)

        End If

        'if the weld order is zero then get the next number
        If intToDeleteOrderNumber = 0 Then
            ' For a plain edit, this uses the weld's stored order. For a plain new weld on a spool
            ' whose highest order is 5, this returns 6. GetNextOrderNumber also returns 0 whenever
            ' its lookup throws.
            intToDeleteOrderNumber = GetNextOrderNumber(gSpoolID, strWeldNumber, blnIsRepair)
            'if the weld order is still zero, it is a new spool and first weld
            If intToDeleteOrderNumber = 0 Then
                intToDeleteOrderNumber = 1
            End If
        End If

        'update the weld number texteditor incase there is an RW
        txtWeldNumber.Text = strWeldNumber

        'setup variables
        Dim lngWeldID As Long
        Dim lngWeldSpoolID As Long = gSpoolID
        Dim dtWeldDate As Date = dtDate.Value
        Dim strWeldNote As String = txtNote.Text
        Dim lngWeldStatusID As Long = cmbStatus.Value
        ' These values are fixed on every save, whatever the form shows: not a repair, completed,
        ' scheduled now, commissioned, no nonconformance, job 0 and part lengths 0.
        Dim blnWeldIsRepair As Boolean = False
        Dim blnWeldIsCompleted As Boolean = True
        Dim dtWeldSchedule As Date = Now
        Dim blnWeldIsInspected As Boolean = chkInspected.Checked
        Dim dtWeldInspected As Date = dtInspected.Value
        Dim blnWeldIsCommissioned As Boolean = True
        Dim lngWeldIsNonConform As Long = 0
        Dim strWeldNonConform As String = ""
        Dim strWeldNDTReport As String = txtReport.Text
        Dim blnWeldNDTPass As Boolean = chkComply.Checked
        Dim blnWeldNDTDNC As Boolean = chkDNC.Checked
        Dim strWeldDrawingNo As String = txtDrawing.Text
        Dim lngWeldJobID As Long = 0
        Dim lngWeldProcedureID As Long = cmbProcedures.Value
        Dim lngWeldPart1ID As Long = 0
        Dim strWeldPart1Description As String = ""
        ' AndAlso stops at the first false test, so the comparison with 0 runs only on a real,
        ' non-null value.
        If cmbPart1.Value IsNot Nothing AndAlso Not IsDBNull(cmbPart1.Value) AndAlso cmbPart1.Value <> 0 Then
            lngWeldPart1ID = cmbPart1.Value
            ' The description is resolved in two steps, from the job part to its part and then
            ' from the part to its description.
            strWeldPart1Description = PartsGetDescription(JobPartsGetPartID(cmbPart1.Value))
        End If
        Dim strWeldPart1HeatNumber As String = txtPart1HeatNo.Text
        Dim strWeldPart1HeatCert As String = txtPart1HeatCert.Text
        Dim intWeldPart1Length As Integer = 0
        Dim strWeldPart1Batchnumber As String = txtPart1Batch.Text
        Dim lngWeldPart2ID As Long = 0
        Dim strWeldPart2Description As String = ""
        If cmbPart2.Value IsNot Nothing AndAlso Not IsDBNull(cmbPart2.Value) AndAlso cmbPart2.Value <> 0 Then
            lngWeldPart2ID = cmbPart2.Value
            strWeldPart2Description = PartsGetDescription(JobPartsGetPartID(cmbPart2.Value))
        End If
        Dim strWeldPart2HeatNumber As String = txtPart2HeatNo.Text
        Dim strWeldPart2HeatCert As String = txtPart2HeatCert.Text
        Dim intWeldPart2Length As Integer = 0
        Dim strWeldPart2Batchnumber As String = txtPart2Batch.Text
        Dim lngWeldType As Long = cmbWeldType.Value

        'save new or edited weld
        If gWeldID > 0 Then
            'save edited
            If WeldsUpdate(gWeldID, strWeldNumber, lngWeldSpoolID, dtWeldDate, strWeldNote, lngWeldStatusID, blnWeldIsRepair, _
                            blnWeldIsCompleted, dtWeldSchedule, blnWeldIsInspected, dtWeldInspected, blnWeldIsCommissioned, _
                            lngWeldIsNonConform, strWeldNonConform, strWeldNDTReport, blnWeldNDTPass, blnWeldNDTDNC, strWeldDrawingNo, _
                            lngWeldJobID, lngWeldProcedureID, lngWeldPart1ID, strWeldPart1Description, _
                            strWeldPart1HeatNumber, strWeldPart1HeatCert, intWeldPart1Length, strWeldPart1Batchnumber, _
                            lngWeldPart2ID, strWeldPart2Description, strWeldPart2HeatNumber, strWeldPart2HeatCert, intWeldPart2Length, _
                            strWeldPart2Batchnumber, intToDeleteOrderNumber, lngWeldType) = False Then
                ' A failed update returns before any part linking, so lngPart1Original and
                ' lngPart2Original keep their previous values.
                Return False
            End If
        Else
            'save new
            If WeldsInsert(strWeldNumber, lngWeldSpoolID, dtWeldDate, strWeldNote, lngWeldStatusID, blnWeldIsRepair, _
                            blnWeldIsCompleted, dtWeldSchedule, blnWeldIsInspected, dtWeldInspected, blnWeldIsCommissioned, _
                            lngWeldIsNonConform, strWeldNonConform, strWeldNDTReport, blnWeldNDTPass, blnWeldNDTDNC, strWeldDrawingNo, _
                            lngWeldJobID, lngWeldProcedureID, lngWeldPart1ID, strWeldPart1Description, _
                            strWeldPart1HeatNumber, strWeldPart1HeatCert, intWeldPart1Length, strWeldPart1Batchnumber, _
                            lngWeldPart2ID, strWeldPart2Description, strWeldPart2HeatNumber, strWeldPart2HeatCert, intWeldPart2Length, _
                            strWeldPart2Batchnumber, intToDeleteOrderNumber, lngWeldType) = False Then
                ' A failed insert returns before the new ID is looked up, so gWeldID stays 0 for a
                ' copy, a repair or a new weld.
                Return False
            End If

            'get the weldid of inserted weld
            gWeldID = WeldGetWeldID(gSpoolID, strWeldNumber)
        End If
        'insert weld for part
        InsertWelds(lngWeldPart1ID, gWeldID)
        ' Each part is linked separately, and the slot search uses gWeldID, which the branch above
        ' has just set. A part ID of 0 is passed through unchanged, and InsertWelds links only
        ' when its fill returns exactly one row.
        InsertWelds(lngWeldPart2ID, gWeldID)

        'set the old part iDs
        lngPart1Original = lngWeldPart1ID
        ' The saved parts become the new originals, so a later part change unlinks the weld from
        ' the part it is now linked to.
        lngPart2Original = lngWeldPart2ID

        Return True
    End Function

    ''' <summary>
    ''' Unlinks the current weld from one job part by finding the slot that holds gWeldID and
    ''' writing 0 into it. The lngWeldID argument is not read.
    ''' </summary>
    Private Sub RemoveWeld(ByVal lngID As Long, ByVal lngWeldID As Long)

        Dim dsJobs As New aJobPartsDataSet
        Dim daJobs As New aJobPartsDataAdapter
        Dim intWeldPosition As Integer = 0

        daJobs.Fill(dsJobs, lngID)

        ' Nothing happens unless the job part fill returns exactly one row.
        If dsJobs.Tables(0).Rows.Count = 1 Then
            Dim lngJobPartWeld1 As Long = dsJobs.Tables(0).Rows(0).Item("JobPartWeld1")
            Dim lngJobPartWeld2 As Long = dsJobs.Tables(0).Rows(0).Item("JobPartWeld2")
            Dim lngJobPartWeld3 As Long = dsJobs.Tables(0).Rows(0).Item("JobPartWeld3")
            Dim lngJobPartWeld4 As Long = dsJobs.Tables(0).Rows(0).Item("JobPartWeld4")
            Dim lngJobPartWeld5 As Long = dsJobs.Tables(0).Rows(0).Item("JobPartWeld5")
            ' Select Case takes the first slot whose value equals gWeldID, so only one slot is
            ' cleared. If no slot matches, the position stays 0 and nothing is written.
            Select Case gWeldID
                Case lngJobPartWeld1
                    intWeldPosition = 1
                Case lngJobPartWeld2
                    intWeldPosition = 2
                Case lngJobPartWeld3
                    intWeldPosition = 3
                Case lngJobPartWeld4
                    intWeldPosition = 4
                Case lngJobPartWeld5
                    intWeldPosition = 5
            End Select

            If intWeldPosition > 0 Then
                ' The slot is cleared by writing weld ID 0 into that position.
                JobPartsWeld(lngID, 0, intWeldPosition)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Links gWeldID into one of the five weld slots of the job part lngID. Like RemoveWeld, it
    ''' uses gWeldID and not its lngWeldID argument.
    ''' </summary>
    Private Sub InsertWelds(ByVal lngID As Long, ByVal lngWeldID As Long)
        Dim dsParts As New aJobPartsDataSet
        Dim daParts As New aJobPartsDataAdapter
        Dim intNextWeldPosition As Integer
        ' Any exception is swallowed, so a failed link never changes what SaveData returns.
        Try
            daParts.Fill(dsParts, lngID)
            If dsParts.Tables(0).Rows.Count = 1 Then
                Dim lngJobPartWeld1 As Long = dsParts.Tables(0).Rows(0).Item("JobPartWeld1")
                Dim lngJobPartWeld2 As Long = dsParts.Tables(0).Rows(0).Item("JobPartWeld2")
                Dim lngJobPartWeld3 As Long = dsParts.Tables(0).Rows(0).Item("JobPartWeld3")
                Dim lngJobPartWeld4 As Long = dsParts.Tables(0).Rows(0).Item("JobPartWeld4")
                Dim lngJobPartWeld5 As Long = dsParts.Tables(0).Rows(0).Item("JobPartWeld5")

                ' If the weld already sits in a slot, that slot is reused, so saving the same weld
                ' again does not fill a second slot.
                Select Case gWeldID
                    Case lngJobPartWeld1
                        intNextWeldPosition = 1
                    Case lngJobPartWeld2
                        intNextWeldPosition = 2
                    Case lngJobPartWeld3
                        intNextWeldPosition = 3
                    Case lngJobPartWeld4
                        intNextWeldPosition = 4
                    Case lngJobPartWeld5
                        intNextWeldPosition = 5
                    Case Else
                        ' Otherwise the first empty slot is used. For example, slots 7,0,9,0,0
                        ' with gWeldID 12 give position 2, and with gWeldID 9 they give position
                        ' 3.
                        If lngJobPartWeld1 = 0 Then
                            intNextWeldPosition = 1
                        ElseIf lngJobPartWeld2 = 0 Then
                            intNextWeldPosition = 2
                        ElseIf lngJobPartWeld3 = 0 Then
                            intNextWeldPosition = 3
                        ElseIf lngJobPartWeld4 = 0 Then
                            intNextWeldPosition = 4
                        ElseIf lngJobPartWeld5 = 0 Then
                            intNextWeldPosition = 5
                        Else
                            ' When all five slots hold other welds, slot 1 is overwritten.
                            intNextWeldPosition = 1
                        End If
                End Select

                ' JobPartsWeld writes the weld ID into the chosen slot position of the job part.
                JobPartsWeld(lngID, gWeldID, intNextWeldPosition)
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Works out the weld order for a save. Repairs and existing welds reuse the stored order of
    ''' gWeldID, and a new weld gets the order returned for weld 0 plus one. Any failure, including
    ''' a number with no W, is caught and gives 0.
    ''' </summary>
    Private Function GetNextOrderNumber(ByVal gSpoolID As Long, ByVal strWeldNumber As String, ByVal blnIsRepair As Boolean) As Integer
        Dim IntWeldOrder As Integer
        Try
            Dim dsWeldOrder As DataSet
            Dim strWeldCompare As String
            Dim intWeldNumber As Integer
            Dim blnIsRepairFlagged As Boolean = blnIsRepair

            Dim strSplit As String()
            strSplit = Split(strWeldNumber, "W")
            ' "W12" splits into "" and "12", which gives 11. A number with no W has no second
            ' element, so this throws and the method returns 0.
            intWeldNumber = CInt(strSplit(1)) - 1
            strWeldCompare = strSplit(0) & "W" & intWeldNumber

            ' The R prefix marks a repair even when the caller passed blnIsRepair as False, as
            ' happens when an RW weld is copied or edited.
            If InStr(strSplit(0), "R") > 0 Then
                blnIsRepairFlagged = True
            End If

            If blnIsRepairFlagged = True Then
                ' The order is read from the first row of the result. A result with no rows
                ' throws, and the catch below turns that into a return of 0.
                dsWeldOrder = WeldGetOrderNumber(gSpoolID, gWeldID, "")
                IntWeldOrder = dsWeldOrder.Tables(0).Rows(0).Item("WeldOrder")
            Else
                If gWeldID > 0 Then
                    dsWeldOrder = WeldGetOrderNumber(gSpoolID, gWeldID, "")
                    IntWeldOrder = dsWeldOrder.Tables(0).Rows(0).Item("WeldOrder")
                Else
                    dsWeldOrder = WeldGetOrderNumber(gSpoolID, 0, "")
                    IntWeldOrder = dsWeldOrder.Tables(0).Rows(0).Item("WeldOrder")
                    ' If the lookup for weld 0 returns order 5, the new weld gets order 6.
                    IntWeldOrder = IntWeldOrder + 1
                End If
            End If

        Catch ex As Exception

        End Try

        ' This stays 0 whenever any step above throws, and SaveData treats 0 as "work it out
        ' again".
        Return IntWeldOrder
    End Function

    ''' <summary>
    ''' The spool is always loaded from gSpoolID. lngID chooses between loading an existing weld
    ''' (above 0) and proposing a number for a new one.
    ''' </summary>
    Private Sub PopluateForm(ByVal lngID As Long)

        'populate spool information
        Dim dsSpool As New aSpoolsDataSet
        Dim daSpool As New aSpoolsDataAdapter
        daSpool.Fill(dsSpool, gSpoolID)
        ' The spool fill must return at least one row, because row 0 is read without checking.
        txtSpoolNumber.Text = dsSpool.Tables(0).Rows(0).Item("SpoolNumber")
        txtSpoolDrawing.Text = dsSpool.Tables(0).Rows(0).Item("SpoolDrawing")

        'new or existing weld
        If lngID > 0 Then
            'existing weld
            Dim dsWelds As New aWeldsDataSet
            Dim daWelds As New aWeldsDataAdapter
            daWelds.Fill(dsWelds, lngID)

            ' The weld row is read field by field into the controls. A DBNull column would fail
            ' the conversion at this point.
            txtWeldNumber.Text = dsWelds.Tables(0).Rows(0).Item("WeldNumber")
            dtDate.Value = dsWelds.Tables(0).Rows(0).Item("WeldDate")

            cmbWeldType.Value = dsWelds.Tables(0).Rows(0).Item("WeldTypeID")

            cmbStatus.Value = dsWelds.Tables(0).Rows(0).Item("WeldStatus")

            cmbProcedures.Value = dsWelds.Tables(0).Rows(0).Item("WeldProcedureID")

            txtReport.Text = dsWelds.Tables(0).Rows(0).Item("WeldNDTReportName")

            txtDrawing.Text = dsWelds.Tables(0).Rows(0).Item("WeldDrawing")

            txtNote.Text = dsWelds.Tables(0).Rows(0).Item("WeldNote")

            chkComply.Checked = dsWelds.Tables(0).Rows(0).Item("WeldNDTResultPass")
            chkDNC.Checked = dsWelds.Tables(0).Rows(0).Item("WeldNDTResultDNC")

            'part1
            cmbPart1.Value = dsWelds.Tables(0).Rows(0).Item("WeldPart1ID")
            ' The original is assigned after the combo value. If setting the value raises
            ' ValueChanged, the handler still sees the previous lngPart1Original and not this
            ' weld's own part.
            lngPart1Original = dsWelds.Tables(0).Rows(0).Item("WeldPart1ID")

            ' These record values are assigned after the combo, so they replace any heat, cert or
            ' batch text that the part 1 change handler filled in from the job part.
            txtPart1HeatNo.Text = dsWelds.Tables(0).Rows(0).Item("WeldPart1HeatNumber")

            txtPart1HeatCert.Text = dsWelds.Tables(0).Rows(0).Item("WeldPart1HeatCert")

            txtPart1Batch.Text = dsWelds.Tables(0).Rows(0).Item("WeldPart1BatchNumber")

            'part2
            cmbPart2.Value = dsWelds.Tables(0).Rows(0).Item("WeldPart2ID")
            lngPart2Original = dsWelds.Tables(0).Rows(0).Item("WeldPart2ID")

            txtPart2HeatNo.Text = dsWelds.Tables(0).Rows(0).Item("WeldPart2HeatNumber")

            txtPart2HeatCert.Text = dsWelds.Tables(0).Rows(0).Item("WeldPart2HeatCert")

            txtPart2Batch.Text = dsWelds.Tables(0).Rows(0).Item("WeldPart2BatchNumber")

            chkInspected.Checked = CBool(dsWelds.Tables(0).Rows(0).Item("WeldIsInspected"))

            dtInspected.Value = dsWelds.Tables(0).Rows(0).Item("WeldInspectedDate")

            ' The inspected date can be edited only while the inspected box is ticked.
            If chkInspected.Checked = True Then
                dtInspected.Enabled = True
            Else
                dtInspected.Enabled = False
            End If
        Else
            If gWeldIsField = True Then
                ' A new weld is numbered "FW" or "W" followed by the spool's next number,
                ' depending on gWeldIsField.
                txtWeldNumber.Text = "FW" & WeldGetNumber(gSpoolID, True)
            Else
                txtWeldNumber.Text = "W" & WeldGetNumber(gSpoolID, False)
            End If
            ' A new weld's drawing defaults to the spool drawing.
            txtDrawing.Text = dsSpool.Tables(0).Rows(0).Item("SpoolDrawing")
        End If

    End Sub

    ''' <summary>
    ''' Binds all procedures to the combo and then selects lngID. Any ID of 0 or below selects value
    ''' 1 instead.
    ''' </summary>
    Private Sub PopulatecmbProcedures(ByVal lngID As Long)
        Dim cmbDataSource As DataSet = ProceduresGetDataset("")
        cmbProcedures.DataSource = cmbDataSource

        'add value and description members
        cmbProcedures.DisplayMember = "ProcedureDescription"
        cmbProcedures.ValueMember = "ProcedureID"
        cmbProcedures.DataBind()

        'select the right member
        If lngID > 0 Then
            cmbProcedures.Value = lngID
        Else
            cmbProcedures.Value = 1 'junk for new procedure
        End If
    End Sub

    ''' <summary>
    ''' Hides the first column, then captions and widens the second, so the layout depends on the
    ''' column order of the bound dataset.
    ''' </summary>
    Private Sub cmbProcedures_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbProcedures.InitializeLayout
        cmbProcedures.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbProcedures.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Procedures"
        cmbProcedures.DisplayLayout.Bands(0).Columns(1).Width = 250
    End Sub

    ''' <summary>
    ''' Works the same way as PopulatecmbProcedures, using the status list.
    ''' </summary>
    Private Sub PopulatecmbStatus(ByVal lngID As Long)
        Dim cmbDataSource As DataSet = StatusGetAllDataset()
        cmbStatus.DataSource = cmbDataSource

        'add value and description members
        cmbStatus.DisplayMember = "StatusName"
        cmbStatus.ValueMember = "StatusID"
        cmbStatus.DataBind()

        'select the right member
        If lngID > 0 Then
            cmbStatus.Value = lngID
        Else
            cmbStatus.Value = 1 'junk for new status
        End If
    End Sub

    Private Sub cmbStatus_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbStatus.InitializeLayout
        cmbStatus.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbStatus.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Status"
        cmbStatus.DisplayLayout.Bands(0).Columns(1).Width = 250
    End Sub

    ''' <summary>
    ''' Works the same way as PopulatecmbProcedures, using the weld type list.
    ''' </summary>
    Private Sub PopulatecmbWeldType(ByVal lngID As Long)
        Dim cmbDataSource As DataSet = WeldTypeGetDataset("")
        cmbWeldType.DataSource = cmbDataSource

        'add value and description members
        cmbWeldType.DisplayMember = "WeldTypeDescription"
        cmbWeldType.ValueMember = "WeldTypeID"
        cmbWeldType.DataBind()

        'select the right member
        If lngID > 0 Then
            cmbWeldType.Value = lngID
        Else
            cmbWeldType.Value = 1 'junk for new status
        End If
    End Sub

    Private Sub cmbWeldType_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbWeldType.InitializeLayout
        cmbWeldType.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbWeldType.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Weld Type"
        cmbWeldType.DisplayLayout.Bands(0).Columns(1).Width = 250
    End Sub

    Private Sub PopulateParts(ByVal lngPart1ID As Long, ByVal lngPart2ID As Long)
        ' Both part combos are bound to the same DataSet of the job's parts, so they list the same
        ' rows.
        Dim cmbDataSource1 As DataSet = JobPartsGetDataset(gJobID, 0)
        cmbPart1.DataSource = cmbDataSource1
        cmbPart1.DisplayMember = "PartNumber"
        cmbPart1.ValueMember = "JobPartID"
        cmbPart1.DataBind()

        cmbPart2.DataSource = cmbDataSource1
        cmbPart2.DisplayMember = "PartNumber"
        cmbPart2.ValueMember = "JobPartID"
        cmbPart2.DataBind()

        ' A part ID of 0 or below leaves the combo's selection as it was.
        If lngPart1ID > 0 Then cmbPart1.Value = lngPart1ID
        If lngPart2ID > 0 Then cmbPart2.Value = lngPart2ID
    End Sub

    ''' <summary>
    ''' Shows the part number, heat cert and batch columns, and hides the name, description, length
    ''' and the five weld slot columns that InsertWelds and RemoveWeld use.
    ''' </summary>
    Private Sub cmbPart1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbPart1.InitializeLayout
        cmbPart1.DisplayLayout.Bands(0).Columns("JobPartID").Header.Caption = "ID"
        cmbPart1.DisplayLayout.Bands(0).Columns("PartNumber").Header.Caption = "Number"
        cmbPart1.DisplayLayout.Bands(0).Columns("PartNumber").Width = 350


        cmbPart1.DisplayLayout.Bands(0).Columns("PartName").Header.Caption = "Name"
        cmbPart1.DisplayLayout.Bands(0).Columns("PartName").Hidden = True
        cmbPart1.DisplayLayout.Bands(0).Columns("PartDescription").Hidden = True

        cmbPart1.DisplayLayout.Bands(0).Columns("JobPartLength").Hidden = True
        cmbPart1.DisplayLayout.Bands(0).Columns("JobPartWeld1").Hidden = True
        cmbPart1.DisplayLayout.Bands(0).Columns("JobPartWeld2").Hidden = True
        cmbPart1.DisplayLayout.Bands(0).Columns("JobPartWeld3").Hidden = True
        cmbPart1.DisplayLayout.Bands(0).Columns("JobPartWeld4").Hidden = True
        cmbPart1.DisplayLayout.Bands(0).Columns("JobPartWeld5").Hidden = True

        cmbPart1.DisplayLayout.Bands(0).Columns("JobPartHeatCertificate").Header.Caption = "Heat Cert"
        cmbPart1.DisplayLayout.Bands(0).Columns("JobPartBatchNumber").Header.Caption = "Batch No."
    End Sub

    ''' <summary>
    ''' Same layout as cmbPart1.
    ''' </summary>
    Private Sub cmbPart2_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbPart2.InitializeLayout
        cmbPart2.DisplayLayout.Bands(0).Columns("JobPartID").Header.Caption = "ID"
        cmbPart2.DisplayLayout.Bands(0).Columns("PartNumber").Header.Caption = "Number"
        cmbPart2.DisplayLayout.Bands(0).Columns("PartNumber").Width = 350


        cmbPart2.DisplayLayout.Bands(0).Columns("PartName").Header.Caption = "Name"
        cmbPart2.DisplayLayout.Bands(0).Columns("PartName").Hidden = True
        cmbPart2.DisplayLayout.Bands(0).Columns("PartDescription").Hidden = True

        cmbPart2.DisplayLayout.Bands(0).Columns("JobPartLength").Hidden = True
        cmbPart2.DisplayLayout.Bands(0).Columns("JobPartWeld1").Hidden = True
        cmbPart2.DisplayLayout.Bands(0).Columns("JobPartWeld2").Hidden = True
        cmbPart2.DisplayLayout.Bands(0).Columns("JobPartWeld3").Hidden = True
        cmbPart2.DisplayLayout.Bands(0).Columns("JobPartWeld4").Hidden = True
        cmbPart2.DisplayLayout.Bands(0).Columns("JobPartWeld5").Hidden = True

        cmbPart2.DisplayLayout.Bands(0).Columns("JobPartHeatCertificate").Header.Caption = "Heat Cert"
        cmbPart2.DisplayLayout.Bands(0).Columns("JobPartBatchNumber").Header.Caption = "Batch No."
    End Sub

    ''' <summary>
    ''' The old link is removed in the database as soon as the selection changes, before SaveData
    ''' runs. lngPart1Original is not updated here, so every change until the next save unlinks from
    ''' the same original part.
    ''' </summary>
    Private Sub cmbPart1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPart1.ValueChanged
        'remove the old part
        If gWeldID > 0 And lngPart1Original > 0 Then
            RemoveWeld(lngPart1Original, gWeldID)
        End If

        'add heat, cert and batch
        txtPart1HeatNo.Text = JobPartsGetHeatNo(cmbPart1.Value)
        ' Heat cert and batch come from the newly selected job part, just like the heat number on
        ' the line above.
        txtPart1HeatCert.Text = JobPartsGetHeatCert(cmbPart1.Value)
        txtPart1Batch.Text = JobPartsGetBatchNo(cmbPart1.Value)
    End Sub

End Class
