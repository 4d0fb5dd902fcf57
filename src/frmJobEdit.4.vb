' This partial class is the job edit form's grid and button logic. It counts weld tests for each
' employee row and loads and saves the job-section grid. It opens the construction-code and
' customer dialogs and then refreshes their combos. It searches spools and hands a chosen spool
' out by closing the form, and it copies one job's child records to a new job ID for a revision.
' State passes only through globals (gJobID, gSpoolID, gSpoolOpen, gCompanyType, gCompanyID,
' gConstructionCodeID, gJobSectionID), and each revision method reads rows by the original JobID
' and inserts them one by one through clsDatabaseFunctions.
Partial Public Class frmJobEdit
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Runs as each employee row is set up in the grid and fills its "Test" cell with the number of
    ''' weld tests that employee has on the current job (gJobID). Only welds with WeldStatus = 1 are
    ''' counted. The LEFT OUTER JOIN to aWeldTests keeps welds with no test, so such a weld gives
    ''' one row with a null WeldTestTestID. For example, weld A with two tests plus welds B and C
    ''' with none gives four rows, of which two have IDs, so the count is 2.
    ''' </summary>
    Private Sub dgEmployees_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles dgEmployees.InitializeRow

        Dim dsTests As DataSet
        Dim coljTestsSQL As String
        Dim i As Integer
        ' Starts at zero, so an employee with no matching welds shows 0 rather than an empty cell.
        Dim intTests As Integer = 0

        '' code to obtain employee tests
        coljTestsSQL = "SELECT xContacts.ContactLastName + ', ' + xContacts.ContactFirstName AS Expr1, aProcedures.ProcedureDescription, aWeldTypes.WeldTypeDescription, aJobs.JobID, aWelds.WeldStatus, " & _
            "aWeldTests.WeldTestTestID, xContacts.ContactID " & _
            "FROM aWeldEmployeeLink INNER JOIN aWelds ON aWeldEmployeeLink.WeldID = aWelds.WeldID INNER JOIN aProcedures ON " & _
            "aWelds.WeldProcedureID = aProcedures.ProcedureID INNER JOIN xContacts ON aWeldEmployeeLink.WeldEmployeeLinkEmployeeID = xContacts.ContactID INNER JOIN " & _
            "aWeldTypes ON aWelds.WeldTypeID = aWeldTypes.WeldTypeID INNER JOIN aSpools ON aWelds.SpoolID = aSpools.SpoolID INNER JOIN aJobs ON " & _
            "aSpools.JobID = aJobs.JobID LEFT OUTER JOIN aWeldTests ON aWelds.WeldID = aWeldTests.WeldID WHERE" & "(aJobs.JobID = " & gJobID & ") And (aWelds.WeldStatus = 1) And (xContacts.ContactID = " & _
            e.Row.Cells("ContactID").Value & _
            ") " & _
            "ORDER BY aWeldTests.WeldTestTestID"

        ' One query runs per grid row, so loading N employees runs N separate queries.
        dsTests = clsDatabaseFunctions.SQLExecuteDataset(coljTestsSQL)

        For i = 0 To dsTests.Tables(0).Rows.Count - 1
            ' Skips the null test IDs produced by the outer join for untested welds, so those
            ' welds add rows but not tests.
            If dsTests.Tables(0).Rows(i).Item("WeldTestTestID") IsNot DBNull.Value Then
                intTests = intTests + 1
            End If
        Next

        ' The count is written straight into the row's cell.
        e.Row.Cells("Test").Value = intTests
    End Sub

#End Region

#Region " Job Section Grid Handlers "

    ''' <summary>
    ''' Loads the section rows for the given job into a new DataSet and rebinds the grid, replacing
    ''' whatever it showed before. The save handler calls this after every save, so the grid always
    ''' reflects the database, including newly assigned JobSectionIDs.
    ''' </summary>
    Private Sub PopulatedgSections(ByVal lngID As Long)

        '' populate details grid
        Dim ds As DataSet = clsDatabaseFunctions.JobSectionsGetDataset(lngID)
        dgSections.DataSource = ds
        dgSections.DataBind()

    End Sub

    ''' <summary>
    ''' Fires after any cell in a section row is edited and saves the whole row, not just the
    ''' changed cell. A row whose JobSectionID is null has not been stored yet and is inserted under
    ''' gJobID. Any other row is updated by its ID. The grid is then reloaded so an inserted row
    ''' gets its ID and a later edit updates it instead of inserting it again.
    ''' </summary>
    Private Sub dgSections_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgSections.AfterCellUpdate

        ''create variables
        Dim intID As Long
        ' A null description is saved as an empty string, so the insert and update calls never get
        ' DBNull for it.
        Dim strSectionDescription As String
        Dim blnSelect As Boolean

        ' Any exception ends the handler with a message. The row is then neither saved nor refreshed.
        Try
            '' set variables
            If e.Cell.Row.Cells("JobsectionDescription").Value Is DBNull.Value Then
                strSectionDescription = ""
            Else
                strSectionDescription = e.Cell.Row.Cells("JobsectionDescription").Value
            End If

            If e.Cell.Row.Cells("JobSectionSelect").Value Is DBNull.Value Then
                ' Assigning 0 to a Boolean gives False, so an unset Select box is saved as not
                ' selected.
                blnSelect = 0
            Else
                blnSelect = e.Cell.Row.Cells("JobSectionSelect").Value
            End If

            ' Chooses between insert and update. An ID still DBNull means a new grid row, and any
            ' value means an existing record.
            If e.Cell.Row.Cells("JobSectionID").Value Is DBNull.Value Then
                '' code to insert new jobsection
                If Not clsDatabaseFunctions.JobSectionsInsert(gJobID, strSectionDescription, blnSelect) Then Throw New Exception("The database did not save the change.")
            Else
                '' code to update existing record
                intID = e.Cell.Row.Cells("JobSectionID").Value
                ' A False return from either database call is turned into an exception, so the
                ' shared Catch reports it and the reload is skipped.
                If Not clsDatabaseFunctions.JobSectionsUpdate(intID, strSectionDescription, blnSelect) Then Throw New Exception("The database did not save the change.")
            End If

            '' populate section grid
            PopulatedgSections(gJobID)
        Catch ex As Exception
            ' The grid keeps the user's edited values on screen, even though they were not saved.
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Sets up the section grid each time it is bound. JobSectionID is hidden from view but stays
    ''' in the row, because the save handler reads it to choose between insert and update.
    ''' </summary>
    Private Sub dgSections_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgSections.InitializeLayout

        dgSections.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4

        '' set up grid titles
        dgSections.DisplayLayout.Bands(0).Columns("JobSectionID").Hidden = True
        dgSections.DisplayLayout.Bands(0).Columns("JobsectionDescription").Header.Caption = "Description"
        dgSections.DisplayLayout.Bands(0).Columns("JobsectionDescription").Width = 250
        dgSections.DisplayLayout.Bands(0).Columns("JobSectionSelect").Header.Caption = "Select"

    End Sub

#End Region

#Region " Construction Code Handlers "

    ''' <summary>
    ''' Opens the construction-code dialog modally. ShowDialog blocks until the dialog closes, so
    ''' the combo is refreshed afterwards with whatever gConstructionCodeID holds at that point.
    ''' </summary>
    Private Sub btnConstructionCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConstructionCode.Click

        Dim frmData As Form

        '' code to add new construction code
        frmData = New frmConstructionCodeEdit
        frmData.ShowDialog()

        '' code to update construction code combobox
        PoplulateConstCode(gConstructionCodeID)

    End Sub

#End Region

#Region " Customer Handlers "

    ''' <summary>
    ''' gCompanyType is set to "Customers" before the company-select dialog is created and shown.
    ''' After the modal dialog closes, the customer combo is refreshed from gCompanyID.
    ''' </summary>
    Private Sub btnCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomer.Click

        Dim frmData As Form

        '' code to select customer
        gCompanyType = "Customers"
        frmData = New frmCompanySelect
        frmData.ShowDialog()

        '' code to update customer combobox
        PoplulateCustomer(gCompanyID)
    End Sub

#End Region

#Region " Spools Tab Handlers "

    ''' <summary>
    ''' The spool number and drawing boxes are passed as they are, as filters for the current job,
    ''' so empty boxes are passed as empty strings.
    ''' </summary>
    Private Sub btnSpoolSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpoolSearch.Click

        '' code to populate spools grid
        PopulatedgSpools(gJobID, txtSpoolNumber.Text, txtSpoolDrawing.Text)

    End Sub

    ''' <summary>
    ''' Binds the search result to the spool grid. If the query throws, a message is shown and the
    ''' grid keeps its previous data source.
    ''' </summary>
    Private Sub PopulatedgSpools(ByVal lngJobID As Long, ByVal strNumber As String, ByVal strDrawing As String)

        Try
            '' code to populate spools grid
            Dim ds As DataSet = clsDatabaseFunctions.SpoolsGetDataset(lngJobID, strNumber, strDrawing)
            dgSpools.DataSource = ds
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Double-clicking a spool sets gSpoolID and gSpoolOpen = True and closes this form, so the
    ''' choice leaves the form only through those two globals.
    ''' </summary>
    Private Sub dgSpools_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles dgSpools.DoubleClickRow

        '' declare variables
        Dim lngSpoolID As Long

        Try
            '' get details from datagrid
            lngSpoolID = e.Row.Cells("SpoolID").Value
            gSpoolID = lngSpoolID
            gSpoolOpen = True
            Me.Close()
        Catch ex As Exception
            ' If the SpoolID cell can't be read or converted, gSpoolID is reset to 0, the form
            ' stays open and gSpoolOpen is left unchanged.
            gSpoolID = 0
        End Try

    End Sub

    ''' <summary>
    ''' Formats the spool grid: SpoolID is hidden but kept for the double-click handler, and the
    ''' visible columns get captions.
    ''' </summary>
    Private Sub dgSpools_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgSpools.InitializeLayout

        dgSpools.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4

        '' set up grid titles
        dgSpools.DisplayLayout.Bands(0).Columns("SpoolID").Hidden = True
        dgSpools.DisplayLayout.Bands(0).Columns("SpoolDrawing").Header.Caption = "Drawing"
        dgSpools.DisplayLayout.Bands(0).Columns("SpoolNumber").Header.Caption = "Spool Number"
        dgSpools.DisplayLayout.Bands(0).Columns("SpoolDate").Header.Caption = "Date"
        dgSpools.DisplayLayout.Bands(0).Columns("SpoolRevision").Header.Caption = "Revision"
        dgSpools.DisplayLayout.Bands(0).Columns("SpoolStatusID").Header.Caption = "Status"

        '' set up combos
        dgSpools.DisplayLayout.Bands(0).Columns("SpoolStatusID").ValueList = cmbStatus
        dgSpools.DisplayLayout.Bands(0).Columns("SpoolStatusID").Width = 100

    End Sub

#End Region

#Region " Revision System "

    ''' <summary>
    ''' Copies every hydro-hour row of the original job to the new job ID, one insert per row. The
    ''' original rows are not changed, and a job with no rows inserts nothing. Each value is read
    ''' into a typed local, so the casts to Date, String, Integer and Long happen before the insert.
    ''' </summary>
    Private Sub HydroHoursRevision(ByVal lngOriginalJobID As Long, ByVal lngNewJobID As Long)

        '' declare variables
        Dim dtshydroHoursDate As Date
        Dim strHydroHoursTask As String
        Dim intHydroHoursQuantity As Integer
        Dim lngChargeTypeID As Long
        Dim strHydroName As String
        Dim dsHydroHours As DataSet
        Dim colHydroHoursSQL As String

        '' code to select the original records
        colHydroHoursSQL = "SELECT HydroHourDate, HydroHourTask, HydroHourQuantity, ChargeTypeID, HydroName FROM aHydroHours WHERE JobID = " & lngOriginalJobID
        ' The SELECT column list must contain every name read by Item below, or the read fails at
        ' run time.
        dsHydroHours = clsDatabaseFunctions.SQLExecuteDataset(colHydroHoursSQL)

        For i = 0 To dsHydroHours.Tables(0).Rows.Count - 1
            dtshydroHoursDate = dsHydroHours.Tables(0).Rows(i).Item("HydroHourDate")
            strHydroHoursTask = dsHydroHours.Tables(0).Rows(i).Item("HydroHourTask")
            intHydroHoursQuantity = dsHydroHours.Tables(0).Rows(i).Item("HydroHourQuantity")
            lngChargeTypeID = dsHydroHours.Tables(0).Rows(i).Item("ChargeTypeID")
            strHydroName = dsHydroHours.Tables(0).Rows(i).Item("HydroName")
            clsDatabaseFunctions.HydroHourInsert(dtshydroHoursDate, strHydroHoursTask, intHydroHoursQuantity, lngChargeTypeID, lngNewJobID, strHydroName)
        Next

    End Sub

    ''' <summary>
    ''' Reads the quote-material rows of the original job and passes each one to
    ''' QuoteMaterialsInsert together with gJobSectionID. Values are converted to Long, Double,
    ''' Boolean and String as they are read from the row.
    ''' </summary>
    Private Sub QuoteMaterialsRevision(ByVal lngOriginalJobID As Long, ByVal lngNewJobID As Long)

        '' code to declare variables
        Dim lngPartID As Long
        Dim blnQuoteMaterialIsSelected As Boolean
        Dim dblQuoteMaterialMarkup As Double
        Dim strQuoteMaterialNotes As String
        Dim dblQuoteMaterialSqm, dblQuoteMaterialTotalCost, dblQuoteMaterialTotalSqm As Double
        Dim dblQuoteMaterialUnit As Double, dblQuoteMaterialUnitCost As Double
        Dim dsQuoteMaterials As DataSet
        Dim colQuoteMaterialsSQL As String

        '' code to select the original records
        colQuoteMaterialsSQL = "SELECT PartID, QuoteMaterialUnit, QuoteMaterialUnitCost, QuoteMaterialTotalCost, QuoteMaterialSqm, QuoteMaterialTotalSqm, QuoteMaterialIsSelected, QuoteMaterialNotes, QuoteMaterialMarkup FROM aQuoteMaterials WHERE JobID = " & lngOriginalJobID
        dsQuoteMaterials = clsDatabaseFunctions.SQLExecuteDataset(colQuoteMaterialsSQL)

        For i = 0 To dsQuoteMaterials.Tables(0).Rows.Count - 1
            lngPartID = dsQuoteMaterials.Tables(0).Rows(i).Item("PartID")
            dblQuoteMaterialUnit = dsQuoteMaterials.Tables(0).Rows(i).Item("QuoteMaterialUnit")
            dblQuoteMaterialUnitCost = dsQuoteMaterials.Tables(0).Rows(i).Item("QuoteMaterialUnitCost")
            dblQuoteMaterialTotalCost = dsQuoteMaterials.Tables(0).Rows(i).Item("QuoteMaterialTotalCost")
            dblQuoteMaterialSqm = dsQuoteMaterials.Tables(0).Rows(i).Item("QuoteMaterialSqm")
            dblQuoteMaterialTotalSqm = dsQuoteMaterials.Tables(0).Rows(i).Item("QuoteMaterialTotalSqm")
            blnQuoteMaterialIsSelected = dsQuoteMaterials.Tables(0).Rows(i).Item("QuoteMaterialIsSelected")
            strQuoteMaterialNotes = dsQuoteMaterials.Tables(0).Rows(i).Item("QuoteMaterialNotes")
            dblQuoteMaterialMarkup = dsQuoteMaterials.Tables(0).Rows(i).Item("QuoteMaterialMarkup")
            ' The argument order here follows QuoteMaterialsInsert's parameters, not the SELECT
            ' column order.
            clsDatabaseFunctions.QuoteMaterialsInsert(lngPartID, dblQuoteMaterialUnit, dblQuoteMaterialUnitCost, dblQuoteMaterialTotalCost, dblQuoteMaterialSqm, dblQuoteMaterialTotalSqm, strQuoteMaterialNotes, dblQuoteMaterialMarkup, gJobSectionID)
        Next

    End Sub

    ''' <summary>
    ''' Copies the job-part rows of the original job to the new job ID. Every field is held as
    ''' Object, so nulls and other values pass to the insert exactly as read, with no conversion.
    ''' The spool, order and invoice IDs are copied unchanged, so each new part refers to the same
    ''' spool, order and invoice records as the original part.
    ''' </summary>
    Private Sub JobPartsRevision(ByVal lngOriginalJobID As Long, ByVal lngNewJobID As Long)

        '' code to declare variables
        Dim intPartID, intJobPartSpoolID, intJobPartOrderID, intJobPartInvoiceID As Object
        Dim objJobPartHeatNumber, objJobPartHeatCertificate As Object
        Dim objJobPartCertificateIndex As Object
        Dim objJobPartBatchNumber As Object
        Dim objJobPartIsReceived As Object
        Dim objJobPartIsCancelled As Object
        Dim objJobPartDispatchNumber As Object
        Dim objJobPartIsStore As Object
        Dim objJobPartWeld1, objJobPartWeld2 As Object
        Dim objJobPartWeld3, objJobPartWeld4, objJobPartWeld5 As Object
        Dim objJobPartIsOrdered As Object
        Dim objJobPartIsInvoiced As Object
        Dim objJobPartLength As Object
        Dim objJobPartIsClientSupplied As Object
        Dim dsJobParts As DataSet
        Dim sqlJobParts As String

        '' code to select the original records
        sqlJobParts = "SELECT PartID, JobPartHeatNumber, JobPartHeatCertificate, JobPartCertificateIndex, JobPartBatchNumber, "
        sqlJobParts &= "JobPartIsReceived, JobPartIsCancelled, JobPartDispatchNumber, JobPartIsStore, JobPartWeld1, "
        sqlJobParts &= "JobPartWeld2, JobPartWeld3, JobPartWeld4, JobPartWeld5, JobPartIsOrdered, JobPartIsInvoiced, JobPartLength, "
        sqlJobParts &= "JobPartIsClientSupplied, JobPartSpoolID, JobPartOrderID, JobPartInvoiceID FROM aJobParts "
        sqlJobParts &= "WHERE JobID = " & lngOriginalJobID
        dsJobParts = clsDatabaseFunctions.SQLExecuteDataset(sqlJobParts)

        For i = 0 To dsJobParts.Tables(0).Rows.Count - 1
            intPartID = dsJobParts.Tables(0).Rows(i).Item("PartID")
            objJobPartHeatNumber = dsJobParts.Tables(0).Rows(i).Item("JobPartHeatNumber")
            objJobPartHeatCertificate = dsJobParts.Tables(0).Rows(i).Item("JobPartHeatCertificate")
            objJobPartCertificateIndex = dsJobParts.Tables(0).Rows(i).Item("JobPartCertificateIndex")
            objJobPartBatchNumber = dsJobParts.Tables(0).Rows(i).Item("JobPartBatchNumber")
            objJobPartIsReceived = dsJobParts.Tables(0).Rows(i).Item("JobPartIsReceived")
            objJobPartIsCancelled = dsJobParts.Tables(0).Rows(i).Item("JobPartIsCancelled")
            objJobPartDispatchNumber = dsJobParts.Tables(0).Rows(i).Item("JobPartDispatchNumber")
            objJobPartIsStore = dsJobParts.Tables(0).Rows(i).Item("JobPartIsStore")
            objJobPartWeld1 = dsJobParts.Tables(0).Rows(i).Item("JobPartWeld1")
            objJobPartWeld2 = dsJobParts.Tables(0).Rows(i).Item("JobPartWeld2")
            objJobPartWeld3 = dsJobParts.Tables(0).Rows(i).Item("JobPartWeld3")
            objJobPartWeld4 = dsJobParts.Tables(0).Rows(i).Item("JobPartWeld4")
            objJobPartWeld5 = dsJobParts.Tables(0).Rows(i).Item("JobPartWeld5")
            objJobPartIsOrdered = dsJobParts.Tables(0).Rows(i).Item("JobPartIsOrdered")
            objJobPartIsInvoiced = dsJobParts.Tables(0).Rows(i).Item("JobPartIsInvoiced")
            objJobPartLength = dsJobParts.Tables(0).Rows(i).Item("JobPartLength")
            objJobPartIsClientSupplied = dsJobParts.Tables(0).Rows(i).Item("JobPartIsClientSupplied")
            intJobPartSpoolID = dsJobParts.Tables(0).Rows(i).Item("JobPartSpoolID")
            intJobPartOrderID = dsJobParts.Tables(0).Rows(i).Item("JobPartOrderID")
            intJobPartInvoiceID = dsJobParts.Tables(0).Rows(i).Item("JobPartInvoiceID")
            ' The argument order here follows JobPartsInsert's parameters, which differs from the
            ' SELECT order; for example, the spool ID comes before the client-supplied flag. Any
            ' reordering must match the insert's signature.
            clsDatabaseFunctions.JobPartsInsert(intPartID, lngNewJobID, objJobPartHeatNumber, objJobPartHeatCertificate, objJobPartCertificateIndex, objJobPartBatchNumber, objJobPartIsReceived, objJobPartIsCancelled, objJobPartDispatchNumber, objJobPartIsStore, objJobPartWeld1, objJobPartWeld2, objJobPartWeld3, objJobPartWeld4, objJobPartWeld5, objJobPartIsOrdered, objJobPartIsInvoiced, objJobPartLength, intJobPartSpoolID, objJobPartIsClientSupplied, intJobPartOrderID, intJobPartInvoiceID)
        Next

    End Sub

    ''' <summary>
    ''' Copies the original job's quote-summary rows to the new job ID, with all twelve amounts held
    ''' as Object. The loop copies however many rows match, including none.
    ''' </summary>
    Private Sub QuoteSummaryRevision(ByVal lngOriginalJobID As Long, ByVal lngNewJobID As Long)

        '' code to delcare variables
        Dim objQuoteSummaryAdministration, objQuoteSummaryQualification As Object
        Dim objQuoteSummaryFacility, objQuoteSummaryEquipment As Object
        Dim objQuoteSummaryShopFabrication, objQuoteSummarySiteFabrication As Object
        Dim objQuoteSummaryDemobilisation, objQuoteSummaryMaterial As Object
        Dim objQuoteSummaryAdmin, objQuoteSummaryProfit, objQuoteSummaryContingency, objQuoteSummaryInsurance As Object
        Dim dsQuoteSummary As DataSet
        Dim sqlQuoteSummary As String

        '' code to select the original records
        sqlQuoteSummary = "SELECT QuoteSummaryAdministration, QuoteSummaryQualification, QuoteSummaryFacility, QuoteSummaryEquipment, QuoteSummaryShopFabrication, "
        sqlQuoteSummary &= "QuoteSummarySiteFabrication, QuoteSummaryDemobilisation, QuoteSummaryMaterial, QuoteSummaryAdmin, QuoteSummaryProfit, "
        sqlQuoteSummary &= "QuoteSummaryContingency, QuoteSummaryInsurance FROM aQuoteSummary WHERE JobID = " & lngOriginalJobID
        dsQuoteSummary = clsDatabaseFunctions.SQLExecuteDataset(sqlQuoteSummary)

        For i = 0 To dsQuoteSummary.Tables(0).Rows.Count - 1
            objQuoteSummaryAdministration = dsQuoteSummary.Tables(0).Rows(i).Item("QuoteSummaryAdministration")
            objQuoteSummaryQualification = dsQuoteSummary.Tables(0).Rows(i).Item("QuoteSummaryQualification")
            objQuoteSummaryFacility = dsQuoteSummary.Tables(0).Rows(i).Item("QuoteSummaryFacility")
            objQuoteSummaryEquipment = dsQuoteSummary.Tables(0).Rows(i).Item("QuoteSummaryEquipment")
            objQuoteSummaryShopFabrication = dsQuoteSummary.Tables(0).Rows(i).Item("QuoteSummaryShopFabrication")
            objQuoteSummarySiteFabrication = dsQuoteSummary.Tables(0).Rows(i).Item("QuoteSummarySiteFabrication")
            objQuoteSummaryDemobilisation = dsQuoteSummary.Tables(0).Rows(i).Item("QuoteSummaryDemobilisation")
            objQuoteSummaryMaterial = dsQuoteSummary.Tables(0).Rows(i).Item("QuoteSummaryMaterial")
            objQuoteSummaryAdmin = dsQuoteSummary.Tables(0).Rows(i).Item("QuoteSummaryAdmin")
            objQuoteSummaryProfit = dsQuoteSummary.Tables(0).Rows(i).Item("QuoteSummaryProfit")
            objQuoteSummaryContingency = dsQuoteSummary.Tables(0).Rows(i).Item("QuoteSummaryContingency")
            objQuoteSummaryInsurance = dsQuoteSummary.Tables(0).Rows(i).Item("QuoteSummaryInsurance")
            clsDatabaseFunctions.QuoteSummaryInsert(objQuoteSummaryAdministration, objQuoteSummaryQualification, objQuoteSummaryFacility, objQuoteSummaryEquipment, objQuoteSummaryShopFabrication, objQuoteSummarySiteFabrication, objQuoteSummaryDemobilisation, objQuoteSummaryMaterial, objQuoteSummaryAdmin, objQuoteSummaryProfit, objQuoteSummaryContingency, objQuoteSummaryInsurance, lngNewJobID)
        Next

    End Sub

    ''' <summary>
    ''' Copies the original job's variation-material rows to the new job ID, with values held as
    ''' Object so they pass to the insert exactly as read. The amount column is spelled
    ''' "VaiationMaterialAmount" in both the SELECT and the Item read, and the two must stay the
    ''' same.
    ''' </summary>
    Private Sub VariationMaterialsRevision(ByVal lngOriginalJobID As Long, ByVal lngNewJobID As Long)

        '' code to declare variables
        Dim vPO, vDD As Object
        Dim vDate As Object
        Dim vSupplier As Object
        Dim vPart, vHeatNo, vHeatCert As Object
        Dim vQuantity, vAmount, vCostEx, vCostInc As Object
        Dim dsVariationMaterial As DataSet
        Dim sqlVariationMaterial As String

        '' code to select the original records
        sqlVariationMaterial = "SELECT VariationMaterialPO, VariationMaterialDate, VariationMaterialDD, VariationMaterialPart, VariationMaterialHeatNo, "
        sqlVariationMaterial &= "VariationMaterialHeatCert, VariationMaterialQuantity, VariationMaterialCostEx, VariationMaterialCostInc, "
        sqlVariationMaterial &= "VaiationMaterialAmount, VariationMaterialSupplierID FROM aVariationMaterials WHERE JobID = " & lngOriginalJobID
        dsVariationMaterial = clsDatabaseFunctions.SQLExecuteDataset(sqlVariationMaterial)

        For i = 0 To dsVariationMaterial.Tables(0).Rows.Count - 1
            vPO = dsVariationMaterial.Tables(0).Rows(i).Item("VariationMaterialPO")
            vDate = dsVariationMaterial.Tables(0).Rows(i).Item("VariationMaterialDate")
            vDD = dsVariationMaterial.Tables(0).Rows(i).Item("VariationMaterialDD")
            vPart = dsVariationMaterial.Tables(0).Rows(i).Item("VariationMaterialPart")
            vHeatNo = dsVariationMaterial.Tables(0).Rows(i).Item("VariationMaterialHeatNo")
            vHeatCert = dsVariationMaterial.Tables(0).Rows(i).Item("VariationMaterialHeatCert")
            vQuantity = dsVariationMaterial.Tables(0).Rows(i).Item("VariationMaterialQuantity")
            vCostEx = dsVariationMaterial.Tables(0).Rows(i).Item("VariationMaterialCostEx")
            vCostInc = dsVariationMaterial.Tables(0).Rows(i).Item("VariationMaterialCostInc")
            vAmount = dsVariationMaterial.Tables(0).Rows(i).Item("VaiationMaterialAmount")
            vSupplier = dsVariationMaterial.Tables(0).Rows(i).Item("VariationMaterialSupplierID")
            ' The insert takes the supplier fourth and the amount before the two costs, which is a
            ' different order from the SELECT.
            clsDatabaseFunctions.VariationMaterialInsert(vPO, vDate, vDD, vSupplier, vPart, vHeatNo, vHeatCert, vQuantity, vAmount, vCostEx, vCostInc, lngNewJobID)
        Next

    End Sub

    ''' <summary>
    ''' Copies the original job's client-supply rows to the new job ID in the same way, with every
    ''' value held as Object and passed on as read.
    ''' </summary>
    Private Sub ClientSupplyRevision(ByVal lngOriginalJobID As Long, ByVal lngNewJobID As Long)

        '' code to declare variables
        Dim vDate, vReturnDate As Object
        Dim vSupplier As Object
        Dim vDeliveryDocket As Object
        Dim vInvoiceNo As Object
        Dim vPartDesc As Object
        Dim vPartNumber As Object
        Dim vQuantity, vQuantityUsed, vIsReturn As Object
        Dim vHeatNumber As Object
        Dim dsClientSupply As DataSet
        Dim sqlClientSupply As String

        '' code to select the original records
        sqlClientSupply = "SELECT ClientSupplySupplier, ClientSupplyDate, ClientSupplyDeliveryDocket, ClientSupplyInvoiceNo, ClientSupplyPartNumber, ClientSupplyPartDescription, "
        sqlClientSupply &= "ClientSupplyQuantity, ClientSupplyQuantityUsed, ClientSupplyIsReturn, ClientSupplyReturnDate, ClientSupplyHeatNumber FROM aClientSupply WHERE JobID = " & lngOriginalJobID
        dsClientSupply = clsDatabaseFunctions.SQLExecuteDataset(sqlClientSupply)

        For i = 0 To dsClientSupply.Tables(0).Rows.Count - 1
            vSupplier = dsClientSupply.Tables(0).Rows(i).Item("ClientSupplySupplier")
            vDate = dsClientSupply.Tables(0).Rows(i).Item("ClientSupplyDate")
            vDeliveryDocket = dsClientSupply.Tables(0).Rows(i).Item("ClientSupplyDeliveryDocket")
            vInvoiceNo = dsClientSupply.Tables(0).Rows(i).Item("ClientSupplyInvoiceNo")
            vPartNumber = dsClientSupply.Tables(0).Rows(i).Item("ClientSupplyPartNumber")
            vPartDesc = dsClientSupply.Tables(0).Rows(i).Item("ClientSupplyPartDescription")
            vQuantity = dsClientSupply.Tables(0).Rows(i).Item("ClientSupplyQuantity")
            vQuantityUsed = dsClientSupply.Tables(0).Rows(i).Item("ClientSupplyQuantityUsed")
            vIsReturn = dsClientSupply.Tables(0).Rows(i).Item("ClientSupplyIsReturn")
            vReturnDate = dsClientSupply.Tables(0).Rows(i).Item("ClientSupplyReturnDate")
            vHeatNumber = dsClientSupply.Tables(0).Rows(i).Item("ClientSupplyHeatNumber")
            ' In this call the heat number comes before the quantities and the new job ID comes
            ' last. This follows ClientSupplyInsert's parameter order, not the SELECT order.
            clsDatabaseFunctions.ClientSupplyInsert(vSupplier, vDate, vDeliveryDocket, vInvoiceNo, vPartNumber, vPartDesc, vHeatNumber, vQuantity, vQuantityUsed, vIsReturn, vReturnDate, lngNewJobID)
        Next

    End Sub

#End Region

End Class
