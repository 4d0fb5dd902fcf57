' Keeps a job's administration screen in step with the database: it seeds and recalculates the
' hydro, work-hour and variation summary rows, fills the header labels and grids, and exports the
' visible grid to a spreadsheet. On load, each summary is seeded before it is displayed, then
' lookups and detail grids are filled, and the job header and running totals come last. Switching
' to a summary tab runs seed, recalculate and display in that order. The job ID held in
' ApplicationVariables.gJobID is shared by every step. Most database work sits in empty Try
' blocks, so a failed step leaves the screen as it was.
Imports System.Data.SqlClient
Imports ValtatiaGeneric

Partial Public Class frmAdministration
    Inherits System.Windows.Forms.Form

    'Variables

    'Procedure : PopulateForm
    'Purpose   : Populates form with job information.
    Private Sub PopulateForm(ByVal intID As Integer)
        Dim dsJobs As aJobsDataSet
        Dim dsCompanies As xCompaniesDataSet
        Dim dsSupervisor As xContactsDataSet
        Dim aJobsPS As aJobsDataAdapter
        Dim xCompaniesPS As xCompaniesDataAdapter
        Dim xContactsPS As xContactsDataAdapter

        'Create New Instances Of The Data Sets And Stored Procedures
        dsJobs = New aJobsDataSet
        aJobsPS = New aJobsDataAdapter
        dsCompanies = New xCompaniesDataSet
        xCompaniesPS = New xCompaniesDataAdapter
        dsSupervisor = New xContactsDataSet
        xContactsPS = New xContactsDataAdapter

        ' The message label is cleared here, but the job, customer and supervisor labels are only
        ' overwritten when their lookups return rows, so they can keep older text.
        lblMsg.Text = ""

        'Call The Fill Method And Populate The DataSet, Passing In The One Parameter
        aJobsPS.Fill(dsJobs, intID)

        ' The job is looked up first because its row supplies the keys for the other lookups:
        ' column 10 for the customer and column 14 for the supervisor. If no job row comes back,
        ' none of the three labels change.
        If dsJobs.Tables(0).Rows.Count > 0 Then
            lblJobNumber.Text = "Job Number : " & dsJobs.Tables(0).Rows(0).Item(1)
            Try
                ' Each lookup has its own Try, so a failing customer lookup does not stop the
                ' supervisor lookup.
                xCompaniesPS.Fill(dsCompanies, dsJobs.Tables(0).Rows(0).Item(10))
                If dsCompanies.Tables(0).Rows.Count > 0 Then
                    lblCustomer.Text = "Customer : " & dsCompanies.Tables(0).Rows(0).Item(2)
                End If
            Catch ex As Exception
            End Try

            'Added 27-09-05 to populate Supervisor
            Try
                xContactsPS.Fill(dsSupervisor, dsJobs.Tables(0).Rows(0).Item(14))
                If dsSupervisor.Tables(0).Rows.Count > 0 Then
                    ' Shows contact column 4, then a comma, then column 3, for example "Supervisor
                    ' : X, Y".
                    lblSupervisor.Text = "Supervisor : " & dsSupervisor.Tables(0).Rows(0).Item(4) & ", " & dsSupervisor.Tables(0).Rows(0).Item(3)
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub 'PopulateForm

    ''' <summary>
    ''' Recalculates the stored hydro summary rows for a job from the hours booked against each
    ''' hydro charge type. It only updates rows that already exist, so InsertHydroSummary must run
    ''' first.
    ''' </summary>
    Private Sub UpdateHydroSummary(ByVal lngJobID As Long)
        Dim dsChargeType As New DataSet
        Dim lngHydroSummaryID As Long
        Dim sngPricePerHour As Double
        Dim dblHydroPrice As Double
        Dim sql As String
        Dim i As Integer


        ' The LEFT OUTER JOIN with "JobID Is NULL" keeps charge types that have no hours rows at
        ' all. Those come back with a NULL Hours sum and are skipped below. The job ID is joined
        ' into the text as a number.
        sql = "SELECT aChargeType.ChargeTypeID, aChargeType.ChargeTypeDescription, SUM(aHydroHours.HydroHourQuantity) AS Hours " & _
            "FROM aChargeType " & _
            "LEFT OUTER JOIN aHydroHours ON aChargeType.ChargeTypeID = aHydroHours.ChargeTypeID " & _
            "WHERE (aChargeType.ChargeTypeCategory LIKE 'hydro hours') AND (aHydroHours.JobID = " & lngJobID & ") OR (aHydroHours.JobID Is NULL) " & _
            "GROUP BY aChargeType.ChargeTypeID, aChargeType.ChargeTypeDescription"
        dsChargeType = clsDatabaseFunctions.SQLExecuteDataset(sql)

        Try
            For i = 0 To dsChargeType.Tables(0).Rows.Count - 1
                ' The summary ID is looked up for each job and charge-type pair. Only IDs above
                ' zero go on to an update. sngPricePerHour is declared once outside the loop, so
                ' the price used is whatever it holds after this call.
                lngHydroSummaryID = clsDatabaseFunctions.HydroSummaryGetID(lngJobID, dsChargeType.Tables(0).Rows(i)("ChargeTypeID"), sngPricePerHour)
                If lngHydroSummaryID > 0 Then
                    If dsChargeType.Tables(0).Rows(i)("Hours") IsNot DBNull.Value Then
                        ' The price is the hourly rate times the summed hours. For example, 45.5
                        ' per hour times 8 hours gives 364.
                        dblHydroPrice = sngPricePerHour * dsChargeType.Tables(0).Rows(i)("Hours")
                        ' Only the hours and price are passed as real values here. Any exception
                        ' in the loop ends it, and the remaining charge types keep their old
                        ' figures.
                        clsDatabaseFunctions.HydroSummaryUpdate(lngHydroSummaryID, -1, dsChargeType.Tables(0).Rows(i)("Hours"), -1, -1, dblHydroPrice, -1, False)
                    End If
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Seeds the hydro summary for a job, but only when the job has no summary rows at all. In that
    ''' case it adds one zeroed row per charge type returned for the "hydro hour" filter. A job that
    ''' already has some rows gets no new ones, even if new charge types exist.
    ''' </summary>
    Private Sub InsertHydroSummary(ByVal lngJobID As Long)
        Dim dsHydroSummary As DataSet
        Dim dsChargeType As DataSet
        Dim i As Integer

        Try

            dsHydroSummary = clsDatabaseFunctions.HydroSummaryGetDataset(lngJobID)
            If dsHydroSummary.Tables(0).Rows.Count <= 0 Then
                'No Jobs in Admin Summary
                dsChargeType = clsDatabaseFunctions.ChargeTypeGetDataset("", "hydro hour")
                For i = 0 To dsChargeType.Tables(0).Rows.Count - 1
                    ' Charge-type column 0 and column 3 go into the new row, and the quantities
                    ' and prices start at zero.
                    clsDatabaseFunctions.HydroSummaryInsert(lngJobID, dsChargeType.Tables(0).Rows(i)(0), dsChargeType.Tables(0).Rows(i)(3), 0, 0, 0, 0, 0)
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Works like UpdateHydroSummary, but over work hours and every charge type. The query carries
    ''' no category filter.
    ''' </summary>
    Private Sub UpdateWorkSummary(ByVal lngJobID As Long)
        Dim dsChargeType As New DataSet
        Dim lngWorkSummaryID As Long
        Dim sngPricePerHour As Double
        Dim dblWorkPrice As Double
        Dim sql As String
        Dim i As Integer


        sql = "SELECT aChargeType.ChargeTypeID, aChargeType.ChargeTypeDescription, SUM(aWorkHours.WorkHourQuantity) AS Hours " & _
            "FROM aChargeType " & _
            "LEFT OUTER JOIN aWorkHours ON aChargeType.ChargeTypeID = aWorkHours.ChargeTypeID " & _
            "WHERE (aWorkHours.JobID = " & lngJobID & ") OR (aWorkHours.JobID Is NULL) " & _
            "GROUP BY aChargeType.ChargeTypeID, aChargeType.ChargeTypeDescription"

        ' The charge-type query runs only for a SQL Server installation. For any other type,
        ' dsChargeType has no tables, Tables(0) throws inside the Try below, and no work summary
        ' row is updated.
        If clsDatabaseFunctions.InstallationType = clsDatabaseFunctions.InstallationTypes.SQLServer Then
            Dim dbAdaptor As New SqlClient.SqlDataAdapter

            Using SqlCon As New SqlClient.SqlConnection(Configuration.ConnectionString)
                SqlCon.Open()
                Dim scmd As New SqlClient.SqlCommand(sql, SqlCon)
                scmd.CommandType = CommandType.Text
                dbAdaptor.SelectCommand = scmd
                dbAdaptor.Fill(dsChargeType)
                SqlCon.Close()
            End Using
        End If


        Try
            For i = 0 To dsChargeType.Tables(0).Rows.Count - 1
                lngWorkSummaryID = clsDatabaseFunctions.WorkSummaryGetID(lngJobID, dsChargeType.Tables(0).Rows(i)("ChargeTypeID"), sngPricePerHour)
                If lngWorkSummaryID > 0 Then
                    If dsChargeType.Tables(0).Rows(i)("Hours") IsNot DBNull.Value Then
                        dblWorkPrice = sngPricePerHour * dsChargeType.Tables(0).Rows(i)("Hours")
                        clsDatabaseFunctions.WorkSummaryUpdate(lngWorkSummaryID, -1, dsChargeType.Tables(0).Rows(i)("Hours"), -1, -1, dblWorkPrice, -1, False)
                    End If
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Seeds work summary rows for every charge type, passing empty strings to
    ''' ChargeTypeGetDataset. It only does this when the job has no work summary rows yet, so
    ''' running it repeatedly adds nothing once rows exist.
    ''' </summary>
    Private Sub InsertWorkSummary(ByVal lngJobID As Long)
        Dim dsWorkSummary As DataSet
        Dim dsChargeType As DataSet
        Dim i As Integer

        Try

            dsWorkSummary = clsDatabaseFunctions.WorkSummaryGetDataset(lngJobID)
            If dsWorkSummary.Tables(0).Rows.Count <= 0 Then
                'No Jobs in Admin Summary
                dsChargeType = clsDatabaseFunctions.ChargeTypeGetDataset("", "")
                For i = 0 To dsChargeType.Tables(0).Rows.Count - 1
                    clsDatabaseFunctions.WorkSummaryInsert(lngJobID, dsChargeType.Tables(0).Rows(i)(0), dsChargeType.Tables(0).Rows(i)(3), 0, 0, 0, 0, 0)
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Recalculates variation summary rows one variation number at a time. It runs j from 1 up to
    ''' the value returned by VariationGetNextVariation, so a return of 3 processes variations 1, 2
    ''' and 3, and a return of 0 or less processes none.
    ''' </summary>
    Private Sub UpdateVariationSummary(ByVal lngJobID As Long)
        Dim dsChargeType As New DataSet
        Dim lngVariationSummaryID As Long
        Dim sngPricePerHour As Double
        Dim dblVariationPrice As Double
        Dim sql As String
        Dim i As Integer
        Dim j As Integer
        Dim lngVariationNumber As Long


        lngVariationNumber = clsDatabaseFunctions.VariationGetNextVariation(lngJobID)
        For j = 1 To lngVariationNumber
            ' This is the same left-join pattern as the other summaries, but also limited to
            ' variation number j. A charge type with no variation rows comes back with NULL Hours
            ' and is skipped.
            sql = "SELECT " & _
                " aChargeType.ChargeTypeID, aChargeType.ChargeTypeDescription, SUM( aVariations.VariationQuantity) AS Hours " & _
                "FROM " & _
                " aChargeType LEFT OUTER JOIN " & _
                " aVariations ON " & _
                " aChargeType.ChargeTypeID =  aVariations.ChargeTypeID " & _
                "WHERE (( aVariations.JobID = " & lngJobID & ") And ( aVariations.VariationNumber = " & j & ")) OR (aVariations.JobID IS NULL) " & _
                "GROUP BY " & _
                " aChargeType.ChargeTypeID,  aChargeType.ChargeTypeDescription"

            If clsDatabaseFunctions.InstallationType = clsDatabaseFunctions.InstallationTypes.SQLServer Then
                Dim dbAdaptor As New SqlClient.SqlDataAdapter

                Using SqlCon As New SqlClient.SqlConnection(Configuration.ConnectionString)
                    SqlCon.Open()
                    Dim scmd As New SqlClient.SqlCommand(sql, SqlCon)
                    scmd.CommandType = CommandType.Text
                    dbAdaptor.SelectCommand = scmd
                    ' The dataset is reused for every j. Without clearing it, Fill would append
                    ' this variation's rows to the previous ones, and earlier hours would be
                    ' applied to the wrong variation.
                    dsChargeType.Clear()
                    dbAdaptor.Fill(dsChargeType)
                    SqlCon.Close()
                End Using
            End If

            ' The Try sits inside the j loop, so a failure on one variation does not stop the
            ' later variations from being recalculated.
            Try
                For i = 0 To dsChargeType.Tables(0).Rows.Count - 1
                    lngVariationSummaryID = clsDatabaseFunctions.VariationSummaryGetID(lngJobID, dsChargeType.Tables(0).Rows(i)("ChargeTypeID"), j, sngPricePerHour)
                    If lngVariationSummaryID > 0 Then
                        If dsChargeType.Tables(0).Rows(i)("Hours") IsNot DBNull.Value Then
                            dblVariationPrice = sngPricePerHour * dsChargeType.Tables(0).Rows(i)("Hours")

                            ' Unlike the hydro and work updates, this call passes the hourly rate
                            ' itself as well as the hours, the price and the variation number j.
                            clsDatabaseFunctions.VariationSummaryUpdate(lngVariationSummaryID, sngPricePerHour, dsChargeType.Tables(0).Rows(i)("Hours"), -1, -1, dblVariationPrice, -1, j, False)
                        End If
                    End If
                Next
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Seeds zeroed variation summary rows per variation number, from 1 to
    ''' VariationGetNextVariation. The check is made per variation, so a variation that already has
    ''' rows is left alone while an empty one gets a row for every charge type.
    ''' </summary>
    Private Sub InsertVariationSummary(ByVal lngJobID As Long)
        Dim dsVariationSummary As DataSet
        Dim dsChargeType As DataSet
        Dim i As Integer, j As Integer, lngVariationNumber As Integer

        ' A single Try wraps the whole loop, so one failure stops seeding for all later variation
        ' numbers.
        Try
            lngVariationNumber = clsDatabaseFunctions.VariationGetNextVariation(lngJobID)
            For j = 1 To lngVariationNumber
                dsVariationSummary = clsDatabaseFunctions.VariationSummaryGetDataset(lngJobID, j)
                If dsVariationSummary.Tables(0).Rows.Count <= 0 Then
                    'No Jobs in Variation Summary
                    dsChargeType = clsDatabaseFunctions.ChargeTypeGetDataset("", "")
                    For i = 0 To dsChargeType.Tables(0).Rows.Count - 1
                        clsDatabaseFunctions.VariationSummaryInsert(lngJobID, dsChargeType.Tables(0).Rows(i)(0), dsChargeType.Tables(0).Rows(i)(3), 0, 0, 0, 0, 0, j)
                    Next
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes whichever grid belongs to the selected tab to the file the user picks.
    ''' </summary>
    Private Sub Export()
        Dim SaveDialog1 As New System.Windows.Forms.SaveFileDialog
        Dim strFileName As String

        lblMsg.Text = "Please wait..."
        ' DoEvents lets the "Please wait..." text paint before the modal dialog blocks the form.
        Application.DoEvents()
        SaveDialog1.Filter = "xls files (*.xls)|*.xls|All files (*.*)|*.*"
        SaveDialog1.FilterIndex = 1
        SaveDialog1.RestoreDirectory = True

        If SaveDialog1.ShowDialog() = DialogResult.OK Then
            strFileName = SaveDialog1.FileName
        Else
            ' A cancelled dialog clears the message and writes nothing.
            lblMsg.Text = ""
            Exit Sub
        End If

        ' The tabs are tested in order and only the first selected match is exported. If no listed
        ' tab is selected, no export call is made.
        If tbTabControls.Tabs.Item("Work Hours Summary").Selected Then
            ExcelExporter.Export(dgWorkHoursSummary, strFileName)
        ElseIf tbTabControls.Tabs.Item("Variation Summary").Selected Then
            ExcelExporter.Export(dgVariationSummary, strFileName)
        ElseIf tbTabControls.Tabs.Item("Hydro Summary").Selected Then
            ExcelExporter.Export(dgHydroSummary, strFileName)
        ElseIf tbTabControls.Tabs.Item("Work Hours").Selected Then
            ExcelExporter.Export(dgWorkHours, strFileName)
        ElseIf tbTabControls.Tabs.Item("Variations").Selected Then
            ExcelExporter.Export(dgVariations, strFileName)
        ElseIf tbTabControls.Tabs.Item("Variation Materials").Selected Then
            ExcelExporter.Export(dgVariationMaterials, strFileName)
        ElseIf tbTabControls.Tabs.Item("Variation Materials").Selected Then
            ExcelExporter.Export(dgVariationMaterials, strFileName)
        ElseIf tbTabControls.Tabs.Item("Hydro Hours").Selected Then
            ExcelExporter.Export(dgHydroHours, strFileName)
        ElseIf tbTabControls.Tabs.Item("Client Supply").Selected Then
            ExcelExporter.Export(dgClientSupply, strFileName)
        End If
        lblMsg.Text = "Grid Exported Successfully..."
    End Sub

    ''' <summary>
    ''' Builds the screen for the job in ApplicationVariables.gJobID.
    ''' </summary>
    Private Sub frmAdministration_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' blnFormLoad stays True through every load step below and is reset only after the totals
        ' are shown.
        blnFormLoad = True

        ' Seeding runs before the summary grids are filled, so a new job shows a row per charge
        ' type rather than an empty grid. Load does not recalculate the summaries; that happens on
        ' tab change.
        InsertHydroSummary(ApplicationVariables.gJobID)
        InsertWorkSummary(ApplicationVariables.gJobID)
        InsertVariationSummary(ApplicationVariables.gJobID)
        PopulateHydroSummary(ApplicationVariables.gJobID)
        PopulateWorkSummary(ApplicationVariables.gJobID)
        PopulateVariationSummary(ApplicationVariables.gJobID)

        'Populate Form Defaults
        PopulatecmbChargeType()
        PopulatecmbCompany()
        PopulateEmployees()
        PopulateParts()

        ' The two empty strings are passed through unchanged to PopulatedgClientSupply.
        PopulatedgClientSupply(ApplicationVariables.gJobID, "", "")
        PopulatedgHydroHours(ApplicationVariables.gJobID)
        PopulatedgWorkHours(ApplicationVariables.gJobID)
        PopulatedgVariationMaterials(ApplicationVariables.gJobID)
        PopulateVariation(ApplicationVariables.gJobID)
        PopulateAdministrationParts(ApplicationVariables.gJobID)

        PopulateForm(ApplicationVariables.gJobID)

        ' Each total is formatted with "{0:C}", so it follows the current culture's currency
        ' format, for example "Total (ex gst) = $1,250.00" under an English (US) culture.
        lblTotalWork.Text = "Total (ex gst) = " & String.Format("{0:C}", clsDatabaseFunctions.WorkSummaryGetRunningTotal(ApplicationVariables.gJobID))
        lblTotalHydro.Text = "Total (ex gst) = " & String.Format("{0:C}", clsDatabaseFunctions.HydroSummaryGetRunningTotal(ApplicationVariables.gJobID))
        lblTotalVariation.Text = "Total (ex gst) = " & String.Format("{0:C}", clsDatabaseFunctions.VariationSummaryGetRunningTotal(ApplicationVariables.gJobID))
        blnFormLoad = False

    End Sub

    ''' <summary>
    ''' The summary tabs are refreshed every time they are selected, so hours entered on other tabs
    ''' show up in the summaries. The order matters: Insert creates the rows that Update needs IDs
    ''' for, and Update runs before Populate so the grid shows the new figures. Other tabs do
    ''' nothing here.
    ''' </summary>
    Private Sub tbTabControls_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles tbTabControls.SelectedTabChanged
        Dim tab As String

        tab = e.Tab.Text

        Select Case tab
            Case "Hydro Summary"
                InsertHydroSummary(ApplicationVariables.gJobID)
                UpdateHydroSummary(ApplicationVariables.gJobID)
                PopulateHydroSummary(ApplicationVariables.gJobID)
            Case "Work Hours Summary"
                InsertWorkSummary(ApplicationVariables.gJobID)
                UpdateWorkSummary(ApplicationVariables.gJobID)
                PopulateWorkSummary(ApplicationVariables.gJobID)
            Case "Variation Summary"
                InsertVariationSummary(ApplicationVariables.gJobID)
                UpdateVariationSummary(ApplicationVariables.gJobID)
                PopulateVariationSummary(ApplicationVariables.gJobID)
        End Select

    End Sub

    ''' <summary>
    ''' Shows the active row's position as a one-based "n of total". For example, ActiveRow.Index 0
    ''' in a grid of 12 rows shows "1 of 12". The box is cleared first, so an unmatched tab name
    ''' leaves it blank.
    ''' </summary>
    Private Sub DataGridRowCount(ByVal strTab As String)

        txtRowIndex.Text = ""

        Select Case strTab
            Case "Work Hours Summary"
                ' If the grid has no active row, reading ActiveRow.Index throws. The caller below
                ' catches it, and the box stays blank.
                txtRowIndex.Text = CInt(dgWorkHoursSummary.ActiveRow.Index) + 1 & " of " & dgWorkHoursSummary.Rows.Count
            Case "Variation Summary"
                txtRowIndex.Text = CInt(dgVariationSummary.ActiveRow.Index) + 1 & " of " & dgVariationSummary.Rows.Count
            Case "Hydro Summary"
                txtRowIndex.Text = CInt(dgHydroSummary.ActiveRow.Index) + 1 & " of " & dgHydroSummary.Rows.Count
            Case "Work Hours"
                txtRowIndex.Text = CInt(dgWorkHours.ActiveRow.Index) + 1 & " of " & dgWorkHours.Rows.Count
            Case "Variations"
                txtRowIndex.Text = CInt(dgVariations.ActiveRow.Index) + 1 & " of " & dgVariations.Rows.Count
            Case "Variation Materials"
                txtRowIndex.Text = CInt(dgVariationMaterials.ActiveRow.Index) + 1 & " of " & dgVariationMaterials.Rows.Count
            Case "Hydro Hours"
                txtRowIndex.Text = CInt(dgHydroHours.ActiveRow.Index) + 1 & " of " & dgHydroHours.Rows.Count
            Case "Client Supply"
                txtRowIndex.Text = CInt(dgClientSupply.ActiveRow.Index) + 1 & " of " & dgClientSupply.Rows.Count
        End Select

    End Sub

    ''' <summary>
    ''' Moves the selected tab's grid to its first row, then refreshes the row counter for that tab.
    ''' Any exception, such as an empty grid with no active row, is caught and ignored.
    ''' </summary>
    Private Sub btnFirstRow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFirstRow.Click
        Try
            Dim bln As Boolean
            Select Case tbTabControls.SelectedTab.Text
                Case "Work Hours Summary"
                    bln = dgWorkHoursSummary.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
                    DataGridRowCount("Work Hours Summary")
                Case "Variation Summary"
                    bln = dgVariationSummary.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
                    DataGridRowCount("Variation Summary")
                Case "Hydro Summary"
                    bln = dgHydroSummary.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
                    DataGridRowCount("Hydro Summary")
                Case "Work Hours"
                    bln = dgWorkHours.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
                    DataGridRowCount("Work Hours")
                Case "Variations"
                    bln = dgVariations.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
                    DataGridRowCount("Variations")
                Case "Variation Materials"
                    bln = dgVariationMaterials.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
                    DataGridRowCount("Variation Materials")
                Case "Hydro Hours"
                    bln = dgHydroHours.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
                    DataGridRowCount("Hydro Hours")
                Case "Client Supply"
                    bln = dgClientSupply.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
                    DataGridRowCount("Client Supply")
            End Select

        Catch ex As Exception
        End Try
    End Sub

End Class
