' Edits one spool of a job and its welds, parts and test links. On load the form sizes itself to
' the screen and fills its lookups and test grids. It then loads the job and spool fields and
' binds the part and weld grids. The explorer bar's Save, Copy and Revision items all go through
' SaveData. SaveData updates the row when gSpoolID is above zero, and otherwise inserts a row and
' reads back its new ID; Copy then duplicates the source spool's welds. The globals gJobID,
' gSpoolID and gWeldID are the shared state: they pick the rows to load and save, and gWeldID is
' set before frmWeldEdit is shown.
Imports Microsoft.Practices.CompositeUI.WinForms
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Utility
Imports Microsoft.Practices.CompositeUI.SmartParts
Imports SteelManufacturingSystemBusinessFramework
Imports ValtatiaGeneric

Partial Public Class frmSpoolEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the header from the job row, then the spool fields from the spool row found by
    ''' gSpoolID. Only row 0 of each result is read, so an empty result throws on Rows(0). Columns
    ''' are converted implicitly to the control types, so a DBNull in any spool column read here
    ''' throws as well.
    ''' </summary>
    Private Sub PopulateForm(ByVal lngJobID As Long, _
                             ByVal lngSpoolID As Long)

        Dim ds As aJobsDataSet
        Dim ta As aJobsDataAdapter

        ds = New aJobsDataSet
        ta = New aJobsDataAdapter

        ta.Fill(ds, lngJobID)

        txtNumber.Text = ds.Tables(0).Rows(0).Item("JobNumber")
        txtDescription.Text = ds.Tables(0).Rows(0).Item("JobDescription")

        ds.Dispose()
        ds = Nothing

        ' The revision box is never editable; its value changes only in SaveData's revision path.
        ' It starts at 0 so a new spool saves revision 0.
        txtSpoolRevision.Enabled = False

        txtSpoolRevision.Text = 0

        ' A new spool has gSpoolID 0 and keeps blank fields with revision 0. The spool fields are
        ' filled only when editing an existing spool.
        If gSpoolID > 0 Then

            Dim spoolds As aSpoolsDataSet
            Dim spoolta As aSpoolsDataAdapter

            spoolds = New aSpoolsDataSet
            spoolta = New aSpoolsDataAdapter

            spoolta.Fill(spoolds, gSpoolID)

            txtSpoolNumber.Text = spoolds.Tables(0).Rows(0).Item("SpoolNumber")
            txtSpoolRevision.Text = spoolds.Tables(0).Rows(0).Item("SpoolRevision")
            txtSpoolDrawing.Text = spoolds.Tables(0).Rows(0).Item("SpoolDrawing")
            txtSpoolNote.Text = spoolds.Tables(0).Rows(0).Item("SpoolNote")
            chkVisualCheck.Checked = spoolds.Tables(0).Rows(0).Item("SpoolIsVisualCheck")
            ' The status ID is put in the combo's Value, and SaveData reads it back from there as
            ' the Long status ID.
            cmbStatus.Value = spoolds.Tables(0).Rows(0).Item("SpoolStatusID")
        End If


    End Sub

    ''' <summary>
    ''' Returns True when the spool row was written, and for a copy its welds too. It returns False
    ''' when the number, drawing or status is missing, or when any database call throws. Copy and
    ''' revision clear gSpoolID so the insert branch runs. Afterwards gSpoolID holds the new row's
    ''' ID, so the form from then on edits the new spool.
    ''' </summary>
    Private Function SaveData(ByVal blnIsCopy As Boolean, ByVal blnIsRevision As Boolean) As Boolean

        'create the SQL Command - either UPDATE, INSERT, or INSERT followed by UPDATE

        Dim lngTempID As Long = 0

        ' The three required inputs are checked before anything changes, so a rejected save leaves
        ' the text boxes and gSpoolID untouched.
        If String.IsNullOrEmpty(txtSpoolNumber.Text) Then Return False
        If String.IsNullOrEmpty(txtSpoolDrawing.Text) Then Return False
        If cmbStatus.Value Is Nothing Then Return False

        'store record specific data
        Dim strSpoolNumber As String = txtSpoolNumber.Text
        ' A copy gets the number "Copy of " plus the old number, shown back in the form. The old
        ' spool ID is kept in lngTempID so CopyWelds can read its welds after the insert.
        If blnIsCopy Then
            strSpoolNumber = "Copy of " & txtSpoolNumber.Text
            txtSpoolNumber.Text = strSpoolNumber
            lngTempID = gSpoolID
            gSpoolID = 0
        End If

        Dim strSpoolRevision As String
        If blnIsRevision Then

            Try
                ' The integer sum is stored as text, so "2" becomes 3 and then "3". If the text
                ' does not parse as an integer, the empty catch skips the next lines and gSpoolID
                ' keeps its value, so the existing row is updated.
                strSpoolRevision = CInt(txtSpoolRevision.Text) + 1
                txtSpoolRevision.Text = strSpoolRevision
                ' A revision keeps the old spool row and inserts a new one with the raised number.
                ' Unlike a copy, it does not copy welds.
                lngTempID = gSpoolID
                gSpoolID = 0

            Catch e As Exception

            End Try

        Else
            strSpoolRevision = txtSpoolRevision.Text
        End If
        Dim strSpoolDrawing As String = txtSpoolDrawing.Text
        Dim strSpoolNote As String = txtSpoolNote.Text
        Dim blnSpoolIsVisualCheck As Boolean = chkVisualCheck.Checked
        Dim lngSpoolStatusID As Long = cmbStatus.Value
        Try
            ' Zero means a new spool, or a copy or revision, since both cleared the ID above; any
            ' positive ID updates that row in place.
            If gSpoolID > 0 Then

                ' The fixed False and empty-string pairs and the date 100 days from now are passed
                ' the same way on the insert branch below.
                clsDatabaseFunctions.SpoolsUpdate(gSpoolID, _
                                                  strSpoolNumber, _
                                                  strSpoolNote, _
                                                  lngSpoolStatusID, _
                                                  strSpoolRevision, _
                                                  strSpoolDrawing, _
                                                  False, "", _
                                                  False, "", _
                                                  False, "", _
                                                  Now.AddDays(100), _
                                                 False, _
                                                 blnSpoolIsVisualCheck)


            Else

                ' The created date is the current time and the row belongs to gJobID.
                clsDatabaseFunctions.SpoolsInsert(strSpoolNumber, Now, strSpoolNote, lngSpoolStatusID, strSpoolRevision, strSpoolDrawing, False, "", False, "", False, "", Now.AddDays(100), False, blnSpoolIsVisualCheck, gJobID)

                Dim SpoolData As DataSet
                ' The new ID is found again by job, spool number and drawing, and the first row is
                ' taken: the newest, the spool just inserted, not an older revision.
                SpoolData = clsDatabaseFunctions.SpoolsGetDataset(gJobID, strSpoolNumber, strSpoolDrawing)
                ' gSpoolID now points at the inserted row. CopyWelds and the test-grid handlers
                ' rely on this when they link records to the spool.
                gSpoolID = SpoolData.Tables(0).Rows(0).Item("SpoolID")
                SpoolData.Clear()

            End If

            ' This runs only after gSpoolID is the new spool's ID. If it throws partway, the spool
            ' row and any welds already inserted stay, yet SaveData returns False.
            If blnIsCopy Then
                CopyWelds(lngTempID)
            End If

            Return True

        Catch e As Exception
            ' The caller shows any False as the required-fields message, so database errors are
            ' reported that way too.
            Return False

        End Try

    End Function

    ''' <summary>
    ''' lngID is the source spool. The target is gSpoolID, which SaveData has already set to the new
    ''' spool before calling this.
    ''' </summary>
    Private Sub CopyWelds(ByVal lngID As Long)

        Dim ds As DataSet
        ds = clsDatabaseFunctions.WeldsGetDatasetAll(lngID)

        Dim i As Integer
        Dim strWeldNumber As String
        Dim dtmWeldCreatedDate As Date
        Dim strWeldNote As String
        Dim lngWeldStatus As Long
        Dim blnWeldHasHistory As Boolean
        Dim blnWeldIsActive As Boolean
        Dim dtmWeldOnHoldDate As Date
        Dim blnWeldIsOnHold As Boolean
        Dim dtmWeldCompleteDate As Date
        Dim blnWeldIsNDTRequired As Boolean
        Dim lngWeldNDTID As Long
        Dim strWeldNDTReportLocation As String
        Dim strWeldNDTReportName As String
        Dim blnWeldIsDoubleJointed As Boolean
        Dim blnWeldPMIRequired As Boolean
        Dim strWeldNumberDrawing As String
        Dim lngWeldProcessID As Long
        Dim lngWeldProcedureID As Long
        Dim lngWeldQCMapID As Long
        Dim strWeldProcessBy As String
        Dim strWeldQCBy As String
        Dim strWeldVisualBy As String
        Dim lngWeldVisualMapID As Integer
        Dim strWeldNDTCode As String
        Dim lngWeldPMIMapID As Long
        Dim strWeldPMPIBy As String
        Dim strWeldPMIReportLocation As String
        Dim strWeldPMIReportName As String
        Dim lngWeldIsDoubleJointed As Integer
        Dim strWeldPMICode As String
        Dim strWeldOrder As Integer
        Dim lngWeldTypeID As Long
        Dim lngNewSpoolID As Long


        ' Each weld of the source spool is inserted again under the new spool. The number, note,
        ' status, completion date, inspection, NDT fields and results, drawing, process, procedure,
        ' both parts, order and type are carried over, and the created date becomes now. A source
        ' spool with no welds inserts nothing. A DBNull in any column that is read throws before
        ' that weld is inserted.
        For i = 0 To ds.Tables(0).Rows.Count - 1

            strWeldNumber = ds.Tables(0).Rows(i).Item("WeldNumber")
            ' Every copied weld is attached to the spool that SaveData just inserted.
            lngNewSpoolID = gSpoolID
            dtmWeldCreatedDate = Now
            strWeldNote = ds.Tables(0).Rows(i).Item("WeldNote")
            lngWeldStatus = ds.Tables(0).Rows(i).Item("WeldStatus")
            blnWeldHasHistory = ds.Tables(0).Rows(i).Item("WeldHasHistory")
            blnWeldIsActive = ds.Tables(0).Rows(i).Item("WeldIsActive")
            dtmWeldCompleteDate = ds.Tables(0).Rows(i).Item("WeldCompleteDate")
            blnWeldIsOnHold = False
            dtmWeldOnHoldDate = Now
            blnWeldIsNDTRequired = ds.Tables(0).Rows(i).Item("WeldIsNDTRequired")
            lngWeldNDTID = ds.Tables(0).Rows(i).Item("WeldNDTID")
            strWeldNDTReportLocation = ds.Tables(0).Rows(i).Item("WeldNDTReportLocation")
            strWeldNDTReportName = ds.Tables(0).Rows(i).Item("WeldNDTReportName")
            blnWeldIsDoubleJointed = False
            blnWeldPMIRequired = False
            strWeldNumberDrawing = ds.Tables(0).Rows(i).Item("WeldDrawing")
            lngWeldProcessID = ds.Tables(0).Rows(i).Item("WeldProcessID")
            lngWeldProcedureID = ds.Tables(0).Rows(i).Item("WeldProcedureID")
            lngWeldQCMapID = 0
            strWeldProcessBy = ""
            strWeldQCBy = ""
            strWeldVisualBy = ""
            lngWeldVisualMapID = 0
            strWeldNDTCode = ""
            lngWeldPMIMapID = 0
            strWeldPMPIBy = ""
            strWeldPMIReportLocation = ""
            strWeldPMIReportName = ""
            lngWeldIsDoubleJointed = 0
            strWeldPMICode = ""
            ' WeldOrder is converted to Integer, since this variable is declared as Integer
            ' despite its prefix.
            strWeldOrder = ds.Tables(0).Rows(i).Item("WeldOrder")
            lngWeldTypeID = ds.Tables(0).Rows(i).Item("WeldTypeID")

            ' The inspection, NDT result and part columns go straight from the source row to the
            ' call without local copies.
            clsDatabaseFunctions.WeldsInsert(strWeldNumber, _
                                            lngNewSpoolID, _
                                            dtmWeldCreatedDate, _
                                            strWeldNote, _
                                            lngWeldStatus, _
                                            blnWeldHasHistory, _
                                            blnWeldIsActive, _
                                            dtmWeldCompleteDate, _
                                            ds.Tables(0).Rows(i).Item("WeldIsInspected"), _
                                            ds.Tables(0).Rows(i).Item("WeldInspectedDate"), _
                                            blnWeldIsNDTRequired, _
                                            lngWeldNDTID, _
                                            strWeldNDTReportLocation, _
                                            strWeldNDTReportName, _
                                            ds.Tables(0).Rows(i).Item("WeldNDTResultPass"), _
                                            ds.Tables(0).Rows(i).Item("WeldNDTResultDNC"), _
                                            strWeldNumberDrawing, _
                                            lngWeldProcessID, _
                                            lngWeldProcedureID, _
                                            ds.Tables(0).Rows(i).Item("WeldPart1ID"), _
                                            ds.Tables(0).Rows(i).Item("WeldPart1Description"), _
                                            ds.Tables(0).Rows(i).Item("WeldPart1HeatNumber"), _
                                            ds.Tables(0).Rows(i).Item("WeldPart1HeatCert"), _
                                            ds.Tables(0).Rows(i).Item("WeldPart1Index"), _
                                            ds.Tables(0).Rows(i).Item("WeldPart1BatchNumber"), _
                                            ds.Tables(0).Rows(i).Item("WeldPart2ID"), _
                                            ds.Tables(0).Rows(i).Item("WeldPart2Description"), _
                                            ds.Tables(0).Rows(i).Item("WeldPart2HeatNumber"), _
                                            ds.Tables(0).Rows(i).Item("WeldPart2HeatCert"), _
                                            ds.Tables(0).Rows(i).Item("WeldPart2Index"), _
                                            ds.Tables(0).Rows(i).Item("WeldPart2BatchNumber"), _
                                            strWeldOrder, _
                                            lngWeldTypeID)


        Next

    End Sub


    ''' <summary>
    ''' Sizes the form to 90% of the screen and offsets it by 5% on each side. For example,
    ''' 1920x1080 gives 1728x972 at (96, 54). The lookups and test grids are bound first, the job
    ''' and spool fields next, then the part and weld grids for gJobID and gSpoolID.
    ''' </summary>
    Private Sub frmJobEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Size = New Size(gScreenX * 0.9, gScreenY * 0.9)
        Location = New Point(gScreenX * 0.05, gScreenY * 0.05)

        ' Part quantity and length are fixed at 1 and locked.
        txtPartQuantity.Text = 1
        txtPartLength.Text = 1
        txtPartLength.Enabled = False
        txtPartQuantity.Enabled = False

        'populate the tab fields
        PopulatecmbWeldType(0)
        PopulatecmbProcedures(0)
        PoplulateStatus(1)
        PopulatedgSurface()
        PopulatedgPWHT()
        PopulatedgHydro()
        PopulatedgNDT()


        'check to see if this is an add or an update
        PopulateForm(gJobID, gSpoolID)

        ' The part combo starts with empty filters and 0 as its third argument.
        PopulatecmbParts("", "", 0)
        PopulatecmbPartCategory()
        PopulatecmbWelds()

        PopulatedgParts(gJobID, gSpoolID)

        PopulatedgWelds(gSpoolID)


    End Sub

    ''' <summary>
    ''' Dispatches on the clicked item's caption text. A caption that matches no case does nothing.
    ''' The outer catch swallows every error, so for example Edit Weld or Delete Part with no active
    ''' row does nothing visible.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        Try

            Dim frmOrder As Form
            Dim strItem As String = e.Item.Text
            Select Case strItem

                Case Is = "Save"

                    ' Saves in place, or inserts when gSpoolID is 0. The label turns black on
                    ' success and red on failure.
                    Dim blnSave As Boolean = SaveData(False, False)

                    If blnSave Then
                        lblMsg.Appearance.ForeColor = Color.Black
                        lblMsg.Text = "Spool saved"

                    Else
                        lblMsg.Appearance.ForeColor = Color.Red
                        lblMsg.Text = "Spool save error - all fields in red are required."

                    End If

                Case Is = "Copy"
                    ' After a successful copy the form shows the "Copy of" number and edits the
                    ' new spool, which already has the source spool's welds.
                    Dim blnSave As Boolean = SaveData(True, False)

                    If blnSave Then
                        lblMsg.Appearance.ForeColor = Color.Black
                        lblMsg.Text = "Spool saved"
                    Else
                        lblMsg.Appearance.ForeColor = System.Drawing.Color.Red
                        lblMsg.Text = "Spool save error - all fields in red are required."

                    End If


                Case Is = "Revision"

                    ' Inserts a new spool row with the revision raised by one; the previous
                    ' revision's row is left as it was.
                    Dim blnSave As Boolean = SaveData(False, True)

                    If blnSave Then
                        lblMsg.Appearance.ForeColor = Color.Black
                        lblMsg.Text = "Spool saved"
                    Else
                        lblMsg.Appearance.ForeColor = System.Drawing.Color.Red
                        lblMsg.Text = "Spool save error - all fields in red are required."

                    End If


                Case Is = "Traceability"
                    Dim frm As Form
                    ' Opened modally; nothing is passed to it from this form.
                    frm = New frmTraceabilityView

                    frm.ShowDialog()

                Case Is = "Exit"
                    Me.Close()


                Case Is = "New Weld"

                    ' gWeldID 0 and gWeldIsField False are set before frmWeldEdit opens. Both
                    ' grids reload once the modal dialog closes, so a saved weld and its parts
                    ' show at once.
                    gWeldID = 0
                    gWeldIsField = False
                    frmOrder = New frmWeldEdit
                    frmOrder.ShowDialog()

                    PopulatedgWelds(gSpoolID)
                    PopulatedgParts(gJobID, gSpoolID)

                Case Is = "New Field"

                    gWeldID = 0
                    ' Same as New Weld except gWeldIsField is True.
                    gWeldIsField = True
                    frmOrder = New frmWeldEdit
                    frmOrder.ShowDialog()

                    PopulatedgWelds(gSpoolID)
                    PopulatedgParts(gJobID, gSpoolID)

                Case Is = "Edit Weld"

                    Dim lngID As Long
                    ' Cell 0 of the active weld row is its ID, handed to frmWeldEdit through
                    ' gWeldID.
                    lngID = dgWelds.ActiveRow.Cells(0).Value
                    gWeldID = lngID


                    frmOrder = New frmWeldEdit
                    frmOrder.ShowDialog()


                    PopulatedgWelds(gSpoolID)
                    PopulatedgParts(gJobID, gSpoolID)

                    ' Cleared after the dialog so the ID of the weld just edited is not left in
                    ' gWeldID.
                    gWeldID = 0

                Case "Delete Part"

                    Dim lngID As Long
                    ' Cell 0 of the active part row is the job-part ID. The row is deleted only
                    ' after the user answers Yes; No leaves it.
                    lngID = dgParts.ActiveRow.Cells(0).Value

                    Select Case MessageBox.Show("You are about to delete this part from job. Are you sure you want to proceed?", _
                                                "Deleting Part", _
                                                MessageBoxButtons.YesNo, _
                                                MessageBoxIcon.Question)

                        Case Is = DialogResult.Yes

                            clsDatabaseFunctions.JobPartsDelete(lngID)

                            PopulatedgParts(gJobID, gSpoolID)
                        Case Is = DialogResult.No

                    End Select

            End Select

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Binds the test list of type "Surface". A failing query leaves the grid unbound without any
    ''' message.
    ''' </summary>
    Private Sub PopulatedgSurface()

        Try

            Dim ds As DataSet
            ds = clsDatabaseFunctions.TestGetDataset("", "Surface")

            dgSurface.DataSource = ds

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Writes only when the spool already exists and the checkbox cell is the active cell. Values
    ''' set by InitializeRow, where the checkbox is normally not the active cell, therefore cause no
    ''' write. Example: ticking TestID 7 with no link row inserts one; unticking a row whose link ID
    ''' is 42 deletes row 42.
    ''' </summary>
    Private Sub dgSurface_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgSurface.AfterCellUpdate

        If gSpoolID > 0 And e.Cell.Row.Cells("CheckBoxColumn").IsActiveCell Then

            Dim rowID As Long = clsDatabaseFunctions.SpoolTestsCheck(gSpoolID, e.Cell.Row.Cells("TestID").Value)

            If CBool(e.Cell.Row.Cells("CheckBoxColumn").Value) Then

                If rowID <= 0 Then
                    'add row
                    clsDatabaseFunctions.SpoolTestsInsert(gSpoolID, e.Cell.Row.Cells("TestID").Value)
                End If

            Else
                If rowID > 0 Then clsDatabaseFunctions.SpoolTestsDelete(rowID)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Column 0 is hidden and column 1 is shown as "Code" at width 100, with columns 2 and 3
    ''' hidden. An unbound Boolean checkbox column named CheckBoxColumn is added for the spool's
    ''' selection. The handlers find the TestID cell by name.
    ''' </summary>
    Private Sub dgSurface_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgSurface.InitializeLayout

        dgSurface.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        dgSurface.DisplayLayout.Bands(0).Columns(0).Hidden = True

        dgSurface.DisplayLayout.Bands(0).Columns(1).Width = 100
        dgSurface.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Code"

        dgSurface.DisplayLayout.Bands(0).Columns(2).Hidden = True
        dgSurface.DisplayLayout.Bands(0).Columns(3).Hidden = True

        dgSurface.DisplayLayout.Bands(0).Columns.Add("CheckBoxColumn", "Select")
        dgSurface.DisplayLayout.Bands(0).Columns("CheckBoxColumn").DataType = GetType(System.Boolean)
        dgSurface.DisplayLayout.Bands(0).Columns("CheckBoxColumn").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox

    End Sub

    ''' <summary>
    ''' Ticks the box when SpoolTestsCheck returns a link ID above zero. For a new spool the boxes
    ''' are left unset.
    ''' </summary>
    Private Sub dgSurface_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles dgSurface.InitializeRow

        'runs for every row of grid
        If gSpoolID > 0 Then
            Dim rowID As Long = clsDatabaseFunctions.SpoolTestsCheck(gSpoolID, e.Row.Cells("TestID").Value)

            If rowID > 0 Then
                e.Row.Cells("CheckBoxColumn").Value = True
            Else
                e.Row.Cells("CheckBoxColumn").Value = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same as the surface grid, for tests of type "PWHT"; errors are swallowed.
    ''' </summary>
    Private Sub PopulatedgPWHT()

        Try

            Dim ds As DataSet
            ds = clsDatabaseFunctions.TestGetDataset("", "PWHT")

            dgPWHT.DataSource = ds

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Same rule as the surface grid: a tick inserts a missing link row and an untick deletes an
    ''' existing one. Nothing is written while the spool is unsaved.
    ''' </summary>
    Private Sub dgPWHT_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgPWHT.AfterCellUpdate

        If gSpoolID > 0 And e.Cell.Row.Cells("CheckBoxColumn").IsActiveCell Then

            Dim rowID As Long = clsDatabaseFunctions.SpoolTestsCheck(gSpoolID, e.Cell.Row.Cells("TestID").Value)

            If CBool(e.Cell.Row.Cells("CheckBoxColumn").Value) Then

                If rowID <= 0 Then
                    'add row
                    clsDatabaseFunctions.SpoolTestsInsert(gSpoolID, e.Cell.Row.Cells("TestID").Value)
                End If

            Else

                If rowID > 0 Then clsDatabaseFunctions.SpoolTestsDelete(rowID)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Same column layout as the surface grid, including the added CheckBoxColumn the PWHT handlers
    ''' use.
    ''' </summary>
    Private Sub dgPWHT_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgPWHT.InitializeLayout

        dgPWHT.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        dgPWHT.DisplayLayout.Bands(0).Columns(0).Hidden = True

        dgPWHT.DisplayLayout.Bands(0).Columns(1).Width = 100
        dgPWHT.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Code"

        dgPWHT.DisplayLayout.Bands(0).Columns(2).Hidden = True
        dgPWHT.DisplayLayout.Bands(0).Columns(3).Hidden = True

        dgPWHT.DisplayLayout.Bands(0).Columns.Add("CheckBoxColumn", "Select")
        dgPWHT.DisplayLayout.Bands(0).Columns("CheckBoxColumn").DataType = GetType(System.Boolean)
        dgPWHT.DisplayLayout.Bands(0).Columns("CheckBoxColumn").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox


    End Sub

    ''' <summary>
    ''' Ticks each PWHT test that already has a link row for this spool.
    ''' </summary>
    Private Sub dgPWHT_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles dgPWHT.InitializeRow

        If gSpoolID > 0 Then

            Dim rowID As Long = clsDatabaseFunctions.SpoolTestsCheck(gSpoolID, e.Row.Cells("TestID").Value)

            If rowID > 0 Then
                e.Row.Cells("CheckBoxColumn").Value = True
            Else
                e.Row.Cells("CheckBoxColumn").Value = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Binds the test list of type "Hydro"; errors are swallowed as in the other test grids.
    ''' </summary>
    Private Sub PopulatedgHydro()

        Try

            Dim ds As DataSet
            ds = clsDatabaseFunctions.TestGetDataset("", "Hydro")

            dgHydro.DataSource = ds

        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Same layout as the surface and PWHT grids, with the Code column visible and an added
    ''' CheckBoxColumn.
    ''' </summary>
    Private Sub dgHydro_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgHydro.InitializeLayout

        dgHydro.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        dgHydro.DisplayLayout.Bands(0).Columns(0).Hidden = True

        dgHydro.DisplayLayout.Bands(0).Columns(1).Width = 100
        dgHydro.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Code"

        dgHydro.DisplayLayout.Bands(0).Columns(2).Hidden = True
        dgHydro.DisplayLayout.Bands(0).Columns(3).Hidden = True

        dgHydro.DisplayLayout.Bands(0).Columns.Add("CheckBoxColumn", "Select")
        dgHydro.DisplayLayout.Bands(0).Columns("CheckBoxColumn").DataType = GetType(System.Boolean)
        dgHydro.DisplayLayout.Bands(0).Columns("CheckBoxColumn").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox


    End Sub


End Class
