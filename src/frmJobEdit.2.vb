Imports Infragistics.Win
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports DeKlarit.Practices.CompositeUI
Imports System.Configuration

Partial Public Class frmJobEdit
    Inherits System.Windows.Forms.Form

#Region "Event Handlers"

    Private Sub frmJobEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Default form size
        Me.Size = New System.Drawing.Size(ApplicationVariables.gScreenX * 0.9, ApplicationVariables.gScreenY * 0.9)

        'Set form location
        Me.Location = New System.Drawing.Point(ApplicationVariables.gScreenX * 0.05, ApplicationVariables.gScreenY * 0.05)

        'Set initial date
        dtDate.Value = Now()

        'Set form load flag
        blnFormLoad = True

        'Default the name
        Select Case ApplicationVariables.gJobType
            ' A new job number is the type letter plus the padded seed, for example "G00042".
            ' PopulateForm runs later and replaces it when an existing job loads.
            Case "G" : txtNumber.Text = "G" & GetSeedNumber()
            Case "R" : txtNumber.Text = "R" & GetSeedNumber()
        End Select

        'Set Default date
        dtDate.Value = Now()

        'Get the NDT data
        lblLabourEquipment.Text = Format(0.0, "c")
        lblMaterial.Text = Format(0.0, "c")

        'Default revision text
        txtRevision.Enabled = False
        txtRevision.Text = 0

        'Populate Dropdown Boxes
        PoplulateMaterialType(1)
        PoplulateStatus(1)
        PoplulateConstCode(1)
        PoplulateCustomer(0)
        PoplulateSupervisor(0)

        'Populate Grids
        PopulatedgNDT()
        PopulatedgHydro()
        PopulatedgEmployees()
        PopulatedgSections(ApplicationVariables.gJobID)

        'Populate form
        PopulateForm(ApplicationVariables.gJobID)

        'Populate Grids
        PopulatedgSpools(ApplicationVariables.gJobID, txtSpoolNumber.Text, txtSpoolDrawing.Text)

        'Set focus
        txtOrderNumber.Focus()

        'Let's get some show on the road
        Application.DoEvents()
        ' The flag is cleared only after DoEvents, so events raised by queued messages during
        ' loading still see the form as loading.
        blnFormLoad = False

    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        ' Any error in a menu action is swallowed. For example, Edit Spool with no active row does
        ' nothing.
        Try
            'Event handler depending on selected toolbar option
            Select Case e.Item.Text
                Case "Revision" 'Insert Store

                Case "Save"
                    'Added try/catch block in case seed number is not an integer
                    Try
                        ' This runs before SaveJobData validates, so the stored seed moves on
                        ' whether or not the save below succeeds.
                        UpdateSeedNumber(txtNumber.Text)
                    Catch ex As Exception
                        'Eat it
                    End Try

                    'Save form
                    If SaveJobData(ApplicationVariables.gJobID, False) Then
                        lblMsg.Text = "Status : Job Saved"
                    Else
                        lblMsg.Text = SaveRefusedMessage()
                    End If

                Case "Save / Exit"
                    'Added try/catch block in case seed number is not an integer
                    Try
                        UpdateSeedNumber(txtNumber.Text)
                    Catch ex As Exception
                        'Eat it
                    End Try

                    'Save form
                    If SaveJobData(ApplicationVariables.gJobID, False) Then
                        Me.Close()
                    Else
                        lblMsg.Text = SaveRefusedMessage()
                    End If

                Case "Exit"
                    Me.Close()

                Case "Administration"
                    Dim frmAdministration As New frmAdministration
                    frmAdministration.ShowDialog()
                    frmAdministration.Dispose()

                Case "Quote"
                    'Wait
                    lblMsg.Text = "Please wait loading page..."
                    Application.DoEvents()

                    'Wait
                    Threading.Thread.Sleep(100)

                    'Save form
                    Try
                        ' With no active section row this throws, and the catch below reports it
                        ' as a missing section.
                        ApplicationVariables.gJobSectionID = dgSections.ActiveRow.Cells(0).Value
                        Dim frmQuoteJobEdit As New frmQuotes
                        frmQuoteJobEdit.ShowDialog()
                        frmQuoteJobEdit.Dispose()

                        'Refresh rate
                        QuotePrice()

                        'Wait
                        lblMsg.Text = ""
                        Application.DoEvents()
                    Catch ex As Exception
                        MessageBox.Show("You have not enter a section to quote.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try

                Case "Final Quote"
                    ' There is no inner catch here, so with no active section the outer catch
                    ' silently ignores the click.
                    ApplicationVariables.gJobSectionID = dgSections.ActiveRow.Cells(0).Value
                    ApplicationVariables.gRptFileName = "\Reports\rptQuoteReport.rpt"
                    Dim frmReportViewer As New frmReportViewer
                    frmReportViewer.ShowDialog()
                    frmReportViewer.Dispose()

                ' A spool id of 0 marks a new spool. The form only sets the flags and closes,
                ' leaving gSpoolOpen and gSpoolID for whatever reads them next.
                Case "Add Spool"
                    'Set spool ID
                    ApplicationVariables.gSpoolID = 0

                    'Open Page
                    ApplicationVariables.gSpoolOpen = True

                    'Close
                    Me.Close()

                Case "Edit Spool"
                    'Get spool id
                    Dim lngSpoolID As Long
                    lngSpoolID = dgSpools.ActiveRow.Cells(0).Value

                    'Set spool ID
                    ApplicationVariables.gSpoolID = lngSpoolID

                    'Open Page
                    ApplicationVariables.gSpoolOpen = True

                    'Close
                    Me.Close()

                Case Else

            End Select
        Catch ex As Exception
            'Eat exception
        End Try

    End Sub

    ''' <summary>
    ''' Tabs other than Details and Spools leave the explorer groups as they are.
    ''' </summary>
    Private Sub tbTabs_SelectedTabChanged(ByVal sender As System.Object, ByVal e As SelectedTabChangedEventArgs) Handles tbTabs.SelectedTabChanged

        'Event handler depending on selected toolbar option
        Select Case e.Tab.Text

            Case "Details"
                UltraExplorerBar1.Groups("Jobs").Visible = True
                UltraExplorerBar1.Groups("Spools").Visible = False
                UltraExplorerBar1.Groups("Admin").Visible = True
                UltraExplorerBar1.Groups("Reports").Visible = True

            Case "Spools"
                UltraExplorerBar1.Groups("Jobs").Visible = False
                UltraExplorerBar1.Groups("Spools").Visible = True
                UltraExplorerBar1.Groups("Admin").Visible = False
                UltraExplorerBar1.Groups("Reports").Visible = False

        End Select

    End Sub

#End Region

#Region "Main Sub Routines"

    'Category Add
    Private Function AutoInsert(ByVal strValue As String, ByVal cat As Category) As Integer

        Dim dtsData As DataSet
        Dim intReturn As Integer

        Select Case cat
            ' The code is inserted and then read back by value, and the first column of the first
            ' row is returned as its id. Other categories return 0.
            Case Category.Code : Call clsDatabaseFunctions.ConstructionCodeInsert(strValue) : dtsData = clsDatabaseFunctions.ConstructionCodeGetDataset(strValue) : intReturn = dtsData.Tables(0).Rows(0)(0)
        End Select

        Return intReturn
    End Function

#End Region

#Region "Populate Routines"

    Private Sub QuotePrice()

        Dim dblPriceQuoted As Double = 0.0

        'Get hours
        Dim dtsQuoteSummary As DataSet = clsDatabaseFunctions.QuoteSummaryGetDataset(ApplicationVariables.gJobSectionID)

        'Load hours
        If dtsQuoteSummary.Tables(0).Rows.Count > 0 Then
            ' Labour and equipment is the sum of these eight summary columns. Material is shown on
            ' its own. For example, 100 + 50 + 0 + 25 + 0 + 200 + 10 + 15 shows as 400.
            dblPriceQuoted += dtsQuoteSummary.Tables(0).Rows(0).Item("QuoteSummaryAdministration")
            dblPriceQuoted += dtsQuoteSummary.Tables(0).Rows(0).Item("QuoteSummaryQualification")
            dblPriceQuoted += dtsQuoteSummary.Tables(0).Rows(0).Item("QuoteSummaryFacility")
            dblPriceQuoted += dtsQuoteSummary.Tables(0).Rows(0).Item("QuoteSummaryEquipment")
            dblPriceQuoted += dtsQuoteSummary.Tables(0).Rows(0).Item("QuoteSummarySiteFabrication")
            dblPriceQuoted += dtsQuoteSummary.Tables(0).Rows(0).Item("QuoteSummaryShopFabrication")
            dblPriceQuoted += dtsQuoteSummary.Tables(0).Rows(0).Item("QuoteSummaryDemobilisation")
            dblPriceQuoted += dtsQuoteSummary.Tables(0).Rows(0).Item("QuoteSummaryContingency")

            'Assign the quote value
            lblLabourEquipment.Text = Format(dblPriceQuoted, "c")
            lblMaterial.Text = Format(dtsQuoteSummary.Tables(0).Rows(0).Item("QuoteSummaryMaterial"), "c")

        Else

            'Set text to 0 if no hours are found
            lblLabourEquipment.Text = Format(0.0, "c")
            lblMaterial.Text = Format(0.0, "c")

        End If

    End Sub

    Private Sub PopulateForm(ByVal intJobID As Integer)

        Dim adoJob As New ValtatiaGeneric.aJobsDataAdapter
        Dim dtsJob As New ValtatiaGeneric.aJobsDataSet

        Try
            adoJob.Fill(dtsJob, intJobID)
            ' Fields are read by position, and column 0, the job id, is skipped. Any read error is
            ' swallowed, and the status still says the job loaded.
            If dtsJob.Tables(0).Rows.Count = 1 Then
                txtNumber.Text = dtsJob.Tables(0).Rows(0).Item(1)
                txtRevision.Text = dtsJob.Tables(0).Rows(0).Item(2)
                txtOrderNumber.Text = dtsJob.Tables(0).Rows(0).Item(3)
                txtDescription.Text = dtsJob.Tables(0).Rows(0).Item(4)
                dtDate.Value = dtsJob.Tables(0).Rows(0).Item(5)
                cmbConstCode.Value = dtsJob.Tables(0).Rows(0).Item(6)
                cmbMaterialType.Value = dtsJob.Tables(0).Rows(0).Item(7)
                cmbStatus.Value = dtsJob.Tables(0).Rows(0).Item(8)
                txtNote.Text = dtsJob.Tables(0).Rows(0).Item(9)
                cmbCustomer.Value = dtsJob.Tables(0).Rows(0).Item(10)
                ' A contact id of 0 means no contact, so the combo is left empty.
                If dtsJob.Tables(0).Rows(0).Item(11) > 0 Then cmbContact.Value = dtsJob.Tables(0).Rows(0).Item(11)
                txtPhone.Text = dtsJob.Tables(0).Rows(0).Item(12)
                txtEmail.Text = dtsJob.Tables(0).Rows(0).Item(13)
                cmbSupervisor.Value = dtsJob.Tables(0).Rows(0).Item(14)

                'Refresh rate
                If dgSections.Rows.Count > 0 Then ApplicationVariables.gJobSectionID = dgSections.Rows(0).Cells(0).Value Else ApplicationVariables.gJobSectionID = 0
                QuotePrice()

            End If
        Catch ex As Exception
        End Try

        lblMsg.Text = "Status : Job Loaded"

    End Sub

#End Region

#Region "Save and Delete"

    ''' <summary>
    ''' The status shown when SaveJobData returns False: a new job whose number already exists has
    ''' its own message; any other refusal means required fields are missing.
    ''' </summary>
    Private Function SaveRefusedMessage() As String
        If ApplicationVariables.gJobID <= 0 AndAlso clsDatabaseFunctions.JobGetDataset(txtNumber.Text, "", 0).Tables(0).Rows.Count > 0 Then Return "Status : Job number already exists."
        Return "Status : All fields in red are required."
    End Function

    Private Function SaveJobData(ByVal lngJobID As Long, ByVal blnIsRevision As Boolean) As Boolean

        'Validate data
        If String.IsNullOrEmpty(txtDescription.Text) Then Return False
        If cmbConstCode.Value Is Nothing Then Return False
        If cmbMaterialType.Value Is Nothing Then Return False
        If cmbStatus.Value Is Nothing Then Return False
        If cmbCustomer.Value Is Nothing Then Return False
        If cmbSupervisor.Value Is Nothing Then Return False

        'Validate data
        Dim intContactID As Integer
        If cmbContact.Value Is Nothing Then intContactID = 0 Else intContactID = cmbContact.Value

        Dim lngStatus As Long
        If blnIsRevision = True Then

            ' A revision first updates the current job with status 5. Setting lngJobID to 0 then
            ' sends the flow to the insert branch with status 1.
            lngStatus = 5
            clsDatabaseFunctions.JobUpdate(ApplicationVariables.gJobID, txtNumber.Text, txtRevision.Text, txtOrderNumber.Text, txtDescription.Text, dtDate.Value, cmbConstCode.Value, cmbMaterialType.Value, lngStatus, txtNote.Text, cmbCustomer.Value, cmbContact.Value, txtPhone.Text, txtEmail.Text, cmbSupervisor.Value, False, "", False, "")

            'NDT Showup
            lngJobID = 0
            lngStatus = 1

        Else
            'Get status
            lngStatus = cmbStatus.Value
        End If

        'Insert or update record, depending on the id
        'Update
        If lngJobID > 0 Then
            'Update record
            clsDatabaseFunctions.JobUpdate(ApplicationVariables.gJobID, txtNumber.Text, txtRevision.Text, txtOrderNumber.Text, txtDescription.Text, dtDate.Value, cmbConstCode.Value, cmbMaterialType.Value, lngStatus, txtNote.Text, cmbCustomer.Value, cmbContact.Value, txtPhone.Text, txtEmail.Text, cmbSupervisor.Value, False, "", False, "")
        Else
            'Check to see if job already exists
            Dim dtsTest As DataSet = clsDatabaseFunctions.JobGetDataset(txtNumber.Text, "", 0)
            ' A new job whose number already exists is rejected before anything is inserted.
            If dtsTest.Tables(0).Rows.Count > 0 Then Return False

            'Insert record
            clsDatabaseFunctions.JobInsert(txtNumber.Text, txtRevision.Text, txtOrderNumber.Text, txtDescription.Text, dtDate.Value, cmbConstCode.Value, cmbMaterialType.Value, lngStatus, txtNote.Text, cmbCustomer.Value, cmbContact.Value, txtPhone.Text, txtEmail.Text, cmbSupervisor.Value, False, "", False, "")

            'Get inserted record
            dtsTest = clsDatabaseFunctions.JobGetDataset(txtNumber.Text, "", 0)
            ' gJobID is set from the inserted row so the test rows below attach to the new job.
            If dtsTest.Tables(0).Rows.Count > 0 Then ApplicationVariables.gJobID = dtsTest.Tables(0).Rows(0).Item(0)
        End If

        'Insert or update NDT jobs
        Dim lngJobTestsID As Long
        Dim lngTestID As Long
        Dim strWeldPercentage As String
        Dim dblWeldPercentage As Double
        ' An error stops the remaining NDT rows, and SaveJobData returns False.
        Try
            For i As Integer = 0 To dgNDT.Rows.Count - 1

                'Set testsid
                lngJobTestsID = 0

                'Get required info
                lngTestID = dgNDT.Rows(i).Cells("TestID").Value

                'Get current id
                Call clsDatabaseFunctions.JobTestsGetPercentage(lngJobTestsID, ApplicationVariables.gJobID, lngTestID)

                'Get the weld percentage
                strWeldPercentage = Replace(dgNDT.Rows(i).Cells("WeldPercentage").Text, "_", "")
                If Not String.IsNullOrEmpty(strWeldPercentage) Then

                    'Now convert
                    dblWeldPercentage = strWeldPercentage

                    'Insert or update
                    If lngJobTestsID > 0 Then
                        clsDatabaseFunctions.JobTestsUpdate(lngJobTestsID, ApplicationVariables.gJobID, lngTestID, dblWeldPercentage)
                    Else
                        clsDatabaseFunctions.JobTestsInsert(ApplicationVariables.gJobID, lngTestID, dblWeldPercentage)
                    End If
                Else
                    If lngJobTestsID > 0 Then
                        clsDatabaseFunctions.JobTestsDelete(lngJobTestsID)
                    End If
                End If
            Next
        Catch ex As Exception
            Return False
        End Try

        'Insert or update hydros
        Dim blnCheckBox As Boolean
        Try
            For i As Integer = 0 To dgHydro.Rows.Count - 1

                'Get required info
                lngTestID = dgHydro.Rows(i).Cells(0).Value

                'Get current id
                Call clsDatabaseFunctions.JobTestsGetPercentage(lngJobTestsID, ApplicationVariables.gJobID, lngTestID)

                'Check or uncheck?
                blnCheckBox = dgHydro.Rows(i).Cells("CheckBoxColumn").Value
                ' Checked pressure tests are stored with a 0.0 percentage. Unchecked ones delete
                ' any stored record.
                If blnCheckBox = True Then

                    'Insert or update
                    If lngJobTestsID > 0 Then
                        'Update
                        clsDatabaseFunctions.JobTestsUpdate(lngJobTestsID, ApplicationVariables.gJobID, lngTestID, 0.0)
                    Else
                        clsDatabaseFunctions.JobTestsInsert(ApplicationVariables.gJobID, lngTestID, 0.0)
                    End If
                Else
                    If lngJobTestsID > 0 Then
                        clsDatabaseFunctions.JobTestsDelete(lngJobTestsID)
                    End If
                End If
            Next
        Catch ex As Exception
            Return False
        End Try

        'Done
        Return True

    End Function

    Private Sub UpdateSeedNumber(ByVal strSeed As String)

        Try
            Dim aryString() As String = Split(strSeed, "_")
            Dim intSeed As Integer
            Dim strSeedNumber As String = Mid(aryString(0), 2)
            ' The first character (the G or R job type) is dropped and only the text before any
            ' underscore is used. For example, "G00042_A" gives "00042", which is stored as seed
            ' 43. Non-numeric text throws and leaves the stored seed unchanged. Only a job not yet
            ' saved (gJobID 0) moves it, so re-saving an older job does not move it back.
            intSeed = CInt(strSeedNumber) + 1
            If ApplicationVariables.gJobID = 0 Then Call clsDatabaseFunctions.DefaultUpdate(intSeedID, "Seed Number", intSeed)
        Catch exError As Exception
            'Eat it needed so I can add an alpha person number
        End Try

    End Sub

    Private Function GetSeedNumber() As String

        Dim dtsData As DataSet
        Dim strNumber As String

        Try
            'Get data
            dtsData = clsDatabaseFunctions.DefaultGetDataset("Seed Number")
            ' Column 0 is the seed record's id. It is kept in intSeedID so UpdateSeedNumber can
            ' write the next value back to the same record.
            intSeedID = dtsData.Tables(0).Rows(0)(0)

            'Get machine seed
            strNumber = ConfigurationManager.AppSettings("MachineSeedNumber")

            'Get seed number
            strNumber = dtsData.Tables(0).Rows(0)(2)
            ' Short seeds are zero-padded to five digits, for example "42" becomes "00042". Longer
            ' values are kept whole.
            strNumber = strNumber.PadLeft(5, "0")
        Catch exError As Exception
            'Eat it needed so I can add an alpha person number
        End Try

        'Return
        Return strNumber

    End Function

#End Region

End Class
