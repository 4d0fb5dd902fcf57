' Lets a user review the NDT requests that NDTRequestGetDataset returns for the current job
' (gJobID), edit their shared details and per-weld sizes, and pass them on as a report, a
' spreadsheet or an Outlook email. On load, each request is passed to NDTRequestUpdate. The four
' test-type labels are then set from the refreshed rows, and the header, text boxes and grid are
' filled. Grid edits to OD, WT and Comment are written back at once. The five text boxes are
' written to every request by SaveData whenever an explorer bar item is clicked. The email path
' calls CheckOutlook first, then CreateFile to produce the PDF whose path lands in strAttachFile,
' then CreateEmail, which attaches that file and builds the body from an HTML signature template.
Imports Infragistics.Win.UltraWinGrid


Public Class frmNDTRequestView

#Region "Declarations"

    ''' <summary>
    ''' Outlook instance set by CheckOutlook, either one already running or a newly started one, and
    ''' used by CreateEmail to create the mail item. It stays set between clicks, so a later
    ''' CheckOutlook keeps it if attaching fails.
    ''' </summary>
    Private WithEvents moApp As Microsoft.Office.Interop.Outlook.Application
    ''' <summary>
    ''' Starts True and is set False only when CheckOutlook attached to an Outlook that was already
    ''' running. When a new instance has to be created it stays True.
    ''' </summary>
    Private mbKillMe As Boolean = True
    ''' <summary>
    ''' The mail item built by the most recent CreateEmail call. It is replaced on each Email click.
    ''' </summary>
    Private oEmail As Microsoft.Office.Interop.Outlook.MailItem
    ''' <summary>
    ''' Semicolon-separated list of files to attach, split apart by CreateEmail. It is set from
    ''' CreateFile's return value, so it holds one PDF path, or Nothing when the report was not
    ''' produced, which leaves the email without attachments.
    ''' </summary>
    Private strAttachFile As String

#End Region

#Region "Private Methods"

    ''' <summary>
    ''' Writes the same five text-box values to every request the dataset call returns for the job,
    ''' so these details are shared by all requests rather than kept per row. The requests are
    ''' re-read here rather than taken from the grid. With no rows, nothing is written.
    ''' </summary>
    Private Sub SaveData()

        Dim dsNDTDetails As DataSet = clsDatabaseFunctions.NDTRequestGetDataset(0, False, False, gJobID)

        For x As Integer = 0 To dsNDTDetails.Tables(0).Rows.Count - 1
            clsDatabaseFunctions.NDTRequestUpdateDetails(dsNDTDetails.Tables(0).Rows(x).Item("NDTRequestID"), txtLocation.Text, txtVisual.Text, txtProductionTest.Text, txtCode.Text, txtType.Text)
        Next


    End Sub

    ''' <summary>
    ''' Fills the header labels from the job details view and the text boxes from the first request
    ''' only, which matches SaveData writing identical values to every request. When either query
    ''' returns no rows, the matching controls keep their current text.
    ''' </summary>
    Private Sub PopulateForm()

        Dim GetJob As ValtatiaGeneric.avwJobDetailsDataSet = New ValtatiaGeneric.avwJobDetailsDataSet
        Dim adJob As ValtatiaGeneric.avwJobDetailsDataAdapter = New ValtatiaGeneric.avwJobDetailsDataAdapter

        adJob.Fill(GetJob, gJobID)

        If GetJob.Tables(0).Rows.Count > 0 Then

            lblCustomer.Text = "Customer : " & GetJob.Tables(0).Rows(0).Item("CompanyName")
            lblJobNumber.Text = "Contract No. : " & GetJob.Tables(0).Rows(0).Item("JobNumber")
            lblJobDescription.Text = "Contract Name : " & GetJob.Tables(0).Rows(0).Item("JobDescription")

        End If


        Dim dsNDTDetails As DataSet = clsDatabaseFunctions.NDTRequestGetDataset(0, False, False, gJobID)

        If dsNDTDetails.Tables(0).Rows.Count > 0 Then

            txtLocation.Text = dsNDTDetails.Tables(0).Rows(0).Item("NDTRequestLocation")
            ' An empty visual value is shown as "100", and the next SaveData stores "100" for
            ' every request.
            If String.IsNullOrEmpty(dsNDTDetails.Tables(0).Rows(0).Item("NDTRequestVisual")) Then
                txtVisual.Text = "100"
            Else
                txtVisual.Text = dsNDTDetails.Tables(0).Rows(0).Item("NDTRequestVisual")
            End If
            txtProductionTest.Text = dsNDTDetails.Tables(0).Rows(0).Item("NDTRequestProductionTest")
            txtCode.Text = dsNDTDetails.Tables(0).Rows(0).Item("NDTRequestCode")
            txtType.Text = dsNDTDetails.Tables(0).Rows(0).Item("NDTRequestType")

        End If

    End Sub

    ''' <summary>
    ''' Exports the grid, as currently bound and laid out, to an Excel file chosen by the user,
    ''' reporting the outcome in lblMsg.
    ''' </summary>
    Private Sub Export()

        lblMsg.Text = "Please wait..."
        ' Lets the status label repaint before the modal dialog takes over the message loop.
        Application.DoEvents()

        Dim oSaveFileDialog As New SaveFileDialog
        Dim filepath As String

        oSaveFileDialog.Filter = "xls files (*.xls)|*.xls|All files (*.*)|*.*"
        oSaveFileDialog.FilterIndex = 1
        oSaveFileDialog.RestoreDirectory = True

        If oSaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            filepath = oSaveFileDialog.FileName
        End If

        ' filepath is assigned only when the user clicks OK, so a cancelled dialog leaves it
        ' Nothing and takes this branch.
        If String.IsNullOrEmpty(filepath) = True Then
            lblMsg.Text = "Grid Exported Cancelled..."
        Else

            ExcelExporter.Export(dg, filepath)
            lblMsg.Text = "Exported Successfully..."
        End If

    End Sub

    ''' <summary>
    ''' Builds the request report as a PDF at a path the user picks, then returns that path, or
    ''' Nothing when the report failed, for use as the email attachment. Unlike the PDF menu item,
    ''' which hands the report file to frmReportViewer, this loads the report itself and supplies
    ''' its own data.
    ''' </summary>
    Private Function CreateFile() As String

        Dim ds As DataSet
        Dim filepath As String
        Dim oRpt As CrystalDecisions.CrystalReports.Engine.ReportDocument

        Try

            lblMsg.Text = "Please wait..."
            Application.DoEvents()


            oRpt = New CrystalDecisions.CrystalReports.Engine.ReportDocument

            Dim rpt As String
            Dim oSaveFileDialog As New SaveFileDialog


            oSaveFileDialog.Filter = "pdf files (*.pdf)|*.pdf|All files (*.*)|*.*"
            oSaveFileDialog.FilterIndex = 1
            oSaveFileDialog.RestoreDirectory = True

            If oSaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                filepath = oSaveFileDialog.FileName
            End If

            ' The report file is looked up in a Reports folder beside the executable, the same
            ' relative path the PDF menu item stores in gRptFileName.
            rpt = Application.StartupPath
            rpt &= "\Reports\rptNDTRequestReport.rpt"

            oRpt.Load(rpt)

            ' The four report text objects receive the "yes" flags set on load. The report must
            ' contain objects with exactly these names, or the lookup fails and the Catch shows
            ' the error.
            Dim txtUT As CrystalDecisions.CrystalReports.Engine.TextObject
            txtUT = CType(oRpt.ReportDefinition.ReportObjects("TextUT"), CrystalDecisions.CrystalReports.Engine.TextObject)
            txtUT.Text = lblUT.Text

            Dim txtRT As CrystalDecisions.CrystalReports.Engine.TextObject
            txtRT = CType(oRpt.ReportDefinition.ReportObjects("TextRT"), CrystalDecisions.CrystalReports.Engine.TextObject)
            txtRT.Text = lblRT.Text

            Dim txtMP As CrystalDecisions.CrystalReports.Engine.TextObject
            txtMP = CType(oRpt.ReportDefinition.ReportObjects("TextMP"), CrystalDecisions.CrystalReports.Engine.TextObject)
            txtMP.Text = lblMP.Text

            Dim txtDP As CrystalDecisions.CrystalReports.Engine.TextObject
            txtDP = CType(oRpt.ReportDefinition.ReportObjects("TextDP"), CrystalDecisions.CrystalReports.Engine.TextObject)
            txtDP.Text = lblDP.Text

            ' Selects the job's requests that are neither cancelled nor complete. The inner joins
            ' through weld, spool, job and company drop any request that lacks one of those links.
            ' The job ID is inserted into the text through CStr.
            Dim strSql As String = "SELECT xCompanies.CompanyName, aJobs.JobNumber, aJobs.JobDescription, aNDTRequest.NDTRequestID, aNDTRequest.NDTRequestIsComplete, " & _
                    "aNDTRequest.NDTRequestDate, aNDTRequest.WeldID, aNDTRequest.NDTRequestIsCancelled, aNDTRequest.NDTRequestComment, aNDTRequest.NDTRequestWeldNo, " & _
                    "aNDTRequest.NDTRequestSpoolNo, aNDTRequest.NDTRequestDrawing, aNDTRequest.NDTRequestOD, aNDTRequest.NDTRequestWT, aNDTRequest.NDTRequestMaterial, " & _
                    "aNDTRequest.NDTRequestWPS, aNDTRequest.NDTRequestWelderCode, aNDTRequest.NDTRequestWeldPass, aNDTRequest.NDTRequestNDTType, " & _
                    "aNDTRequest.NDTRequestJobID, aNDTRequest.NDTRequestLocation, aNDTRequest.NDTRequestVisual, aNDTRequest.NDTRequestProductionTest, " & _
                    "aNDTRequest.NDTRequestCode, aNDTRequest.NDTRequestType FROM aNDTRequest INNER JOIN aWelds ON aNDTRequest.WeldID = aWelds.WeldID INNER JOIN " & _
                    "aSpools ON aWelds.SpoolID = aSpools.SpoolID INNER JOIN aJobs ON aSpools.JobID = aJobs.JobID INNER JOIN xCompanies ON " & _
                    "aJobs.CompanyID = xCompanies.CompanyID WHERE(aNDTRequest.NDTRequestIsCancelled = 0) And (aNDTRequest.NDTRequestIsComplete = 0) And " & _
                    "(aNDTRequest.NDTRequestJobID = " & CStr(gJobID) & ")"

            ds = clsDatabaseFunctions.SQLExecuteDataset(strSql)
            ' Only the first table of the result is bound as the report's data source.
            oRpt.SetDataSource(ds.Tables(0))

            oRpt.PrintOptions.PaperOrientation = CrystalDecisions.Shared.PaperOrientation.Landscape
            oRpt.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, filepath)

        Catch ex As Exception
            ' On any error the user sees the message and the path is cleared, so the caller gets
            ' Nothing and no file is attached.
            MessageBox.Show("Report Error :" & ex.Message)
            filepath = Nothing
        Finally
            ' Runs on success and on failure alike, so the dataset and the report engine are
            ' released before the status label is updated.
            If ds IsNot Nothing Then
                ds.Dispose()
            End If
            If oRpt IsNot Nothing Then
                oRpt.Close()
                oRpt.Dispose()
            End If
        End Try

        ' An empty result clears the status label instead of leaving "Please wait..." on screen.
        If String.IsNullOrEmpty(filepath) Then
            lblMsg.Text = ""
        Else
            lblMsg.Text = "Exported Successfully..."
        End If

        Return filepath

    End Function

    ''' <summary>
    ''' Puts an Outlook instance into moApp and returns whether one is available. CreateEmail relies
    ''' on this having returned True.
    ''' </summary>
    Private Function CheckOutlook() As Boolean

        Dim blnReturn As Boolean = True

        Try
            ' GetObject with no path attaches to a running Outlook and throws when none is
            ' running, which sends control to the Catch.
            moApp = CType(GetObject(, "Outlook.Application"), Microsoft.Office.Interop.Outlook.Application)
            mbKillMe = False
        Catch ex As Exception
            ' An instance kept from an earlier call is reused rather than replaced by a new one.
            If moApp Is Nothing Then
                moApp = New Microsoft.Office.Interop.Outlook.Application
                ' Gives a newly started Outlook half a second before the caller uses it.
                System.Threading.Thread.Sleep(500)
            End If
        End Try

        If moApp Is Nothing Then
            MessageBox.Show("Outlook is not installed or available.", _
                "Outlook Error", MessageBoxButtons.OK)
            blnReturn = False
        Else
            blnReturn = True
        End If

        Return blnReturn

    End Function

    ''' <summary>
    ''' Builds a high-importance mail with a read receipt, an HTML body from the signature template
    ''' and the files in strAttachFile, then opens it for the user to address and send. The wait
    ''' cursor is reset after the Try, so it is restored whether or not an error was shown.
    ''' </summary>
    Private Sub CreateEmail()

        Me.Cursor = Cursors.WaitCursor

        Try
            ' CheckOutlook must have returned True first, or moApp may be Nothing here. A failure
            ' creating the item is handled by the Catch below.
            oEmail = CType(moApp.CreateItem(Microsoft.Office.Interop.Outlook.OlItemType.olMailItem), Microsoft.Office.Interop.Outlook.MailItem)

            With oEmail
                ' To and BCC are left empty, so ResolveAll has no recipients to resolve and the
                ' user fills them in the displayed window.
                .To = ""
                .BCC = ""
                .Subject = "Request NDT Test"
                .BodyFormat = Microsoft.Office.Interop.Outlook.OlBodyFormat.olFormatHTML
                .HTMLBody = GetQuoteBodyText()
                .Importance = Microsoft.Office.Interop.Outlook.OlImportance.olImportanceHigh
                .ReadReceiptRequested = True
                .Recipients.ResolveAll()
                If Not String.IsNullOrEmpty(strAttachFile) Then
                    ' Each semicolon-separated entry becomes its own attachment. For example,
                    ' "a.pdf;b.pdf" gives two attachments.
                    Dim arrAttachFiles() As String = Split(strAttachFile, ";")
                    For i As Integer = 0 To arrAttachFiles.Length - 1
                        .Attachments.Add(arrAttachFiles(i))
                    Next
                End If
                ' The item is saved before it is shown, so it is stored even if the window is then
                ' closed without sending.
                .Save()
                .Display()
            End With


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Email Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' The body consists solely of the filled-in signature template, which itself carries the
    ''' request message text.
    ''' </summary>
    Private Function GetQuoteBodyText() As String

        Dim sb As New System.Text.StringBuilder

        sb.Append(GetEmailSignature)

        Return sb.ToString

    End Function

    ''' <summary>
    ''' Reads RWSignature.htm from beside the executable and fills in its placeholders. If the file
    ''' cannot be read, the contents are empty, no placeholder is found and the email body ends up
    ''' empty.
    ''' </summary>
    Private Function GetEmailSignature() As String

        Dim strPath As String
        Dim strContents As String

        strPath = Application.StartupPath & "\RWSignature.htm"
        strContents = GetFileContents(strPath)
        Return ParseContents(strContents)

    End Function

    ''' <summary>
    ''' If the file cannot be read, empty contents are returned.
    ''' </summary>
    Public Function GetFileContents(ByVal FullPath As String) As String

        Dim strContents As String

        Try
            ' StreamReader picks the encoding from a byte-order mark and otherwise reads UTF-8.
            ' The whole file comes back as a single string.
            Dim objReader As New System.IO.StreamReader(FullPath)
            strContents = objReader.ReadToEnd()
            objReader.Close()

            Return strContents
        Catch ex As Exception
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Fills the signature template with the fixed request message and the current user's contact
    ''' details. StringBuilder.Replace is case-sensitive and replaces every occurrence, and a
    ''' placeholder that is absent from the template is simply skipped.
    ''' </summary>
    Private Function ParseContents(ByVal contents As String) As String

        Dim sb As New System.Text.StringBuilder(contents)
        Dim sbBody As System.Text.StringBuilder
        Dim strEmailAddress As String
        Dim ds As DataSet
        Dim sbContactName As System.Text.StringBuilder
        Dim sbContactPosition As System.Text.StringBuilder
        Dim sbContactEmail As System.Text.StringBuilder

        sbBody = New System.Text.StringBuilder

        sbBody.Append("<font style='font-family: tahoma;font-size: 10pt'>To Whom It May Concern:</font>,")
        sbBody.Append("<br>")
        sbBody.Append("<br>")
        sbBody.Append("<font style='font-family: tahoma;font-size: 10pt'>Requesting NDT test, see attached document.</font>")
        sbBody.Append("<br>")
        sbBody.Append("<font style='font-family: tahoma;font-size: 10pt'>Please do not hesitate to contact me for further information.</font>")
        sbBody.Append("<br>")
        sbBody.Append("<font style='font-family: tahoma;font-size: 10pt'>Thank you</font>")

        ' Looks up the contact for gUserID. Its details are used only when exactly one row comes
        ' back.
        ds = clsDatabaseFunctions.ContactUserGetDataset(CStr(gUserID))

        sbContactName = New System.Text.StringBuilder
        sbContactPosition = New System.Text.StringBuilder
        sbContactEmail = New System.Text.StringBuilder

        If ds.Tables(0).Rows.Count = 1 Then
            sbContactName.Append("<font style='font-family: tahoma;font-size: 10pt'>" & ds.Tables(0).Rows(0).Item("ContactFirstName") & " " & ds.Tables(0).Rows(0).Item("ContactLastName") & "</font>")
            sbContactPosition.Append("<font style='font-family: tahoma;font-size: 10pt'>" & ds.Tables(0).Rows(0).Item("ContactPosition") & "</font>")
            ' With no stored email, the address is built from the lowercased first name plus the
            ' first letter of the last name, at the fixed domain. For example, "Abc" and "Def"
            ' give "abcd" before the at sign.
            If String.IsNullOrEmpty(CStr(ds.Tables(0).Rows(0).Item("ContactEmail"))) Then
                strEmailAddress = LCase(ds.Tables(0).Rows(0).Item("ContactFirstName") & Mid(CStr(ds.Tables(0).Rows(0).Item("ContactLastName")), 1, 1) & "@fabricator.example")
            Else
                strEmailAddress = CStr(ds.Tables(0).Rows(0).Item("ContactEmail"))
            End If
            sbContactEmail.Append("<a href='mailto:" & strEmailAddress & "'>" & strEmailAddress & "</a>")
        Else
            sbContactName.Append("<font style='font-family: tahoma;font-size: 10pt'>" & "Administrator" & "</font>")
            sbContactPosition.Append("<font style='font-family: tahoma;font-size: 10pt'>" & "Administrator" & "</font>")
            sbContactEmail.Append("<a href='mailto:admin@fabricator.example'>admin@fabricator.example</a>")
        End If

        ' The placeholder spellings, including "!EmploayeePosition!" and "!Email" without a
        ' closing mark, must match the template text exactly to be replaced.
        sb.Replace("!MessageBody!", sbBody.ToString)
        sb.Replace("!EmployeeName!", sbContactName.ToString)
        sb.Replace("!EmploayeePosition!", sbContactPosition.ToString)
        sb.Replace("!Email", sbContactEmail.ToString)
        ' The qualifications placeholder is always removed from the output.
        sb.Replace("!EmployeeQualifications!", "")

        Return sb.ToString()

    End Function

    ''' <summary>
    ''' Binds the grid to the job's requests. Binding raises InitializeLayout, so every column named
    ''' there must exist in this dataset.
    ''' </summary>
    Private Sub Populatedg()

        Dim ds As DataSet

        ds = clsDatabaseFunctions.NDTRequestGetDataset(0, False, False, gJobID)

        dg.DataSource = ds

        dg.DataBind()

    End Sub

#End Region

#Region "Event Handlers"

    Private Sub dg_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dg.AfterCellUpdate

        ' Only edits while OD, WT or Comment is the active cell are saved, and those three values
        ' are written together. A cleared OD or WT is saved as 0.
        If e.Cell.Row.Cells("NDTRequestOD").IsActiveCell Or e.Cell.Row.Cells("NDTRequestWT").IsActiveCell Or e.Cell.Row.Cells("NDTRequestComment").IsActiveCell Then
            ' DBNull.ToString returns an empty string, so a cleared comment is saved as "".
            clsDatabaseFunctions.NDTRequestUpdateFields(e.Cell.Row.Cells("NDTRequestID").Value, If(IsDBNull(e.Cell.Row.Cells("NDTRequestOD").Value), 0, CDbl(e.Cell.Row.Cells("NDTRequestOD").Value)), If(IsDBNull(e.Cell.Row.Cells("NDTRequestWT").Value), 0, CDbl(e.Cell.Row.Cells("NDTRequestWT").Value)), e.Cell.Row.Cells("NDTRequestComment").Value.ToString(), "", 0, "", "", "")
        End If

    End Sub

    ''' <summary>
    ''' Hides the key, flag and link columns plus the five fields edited in the text boxes, and
    ''' makes the weld-identifying columns read-only by disabling them. OD, WT, Material and Comment
    ''' stay editable. Columns are addressed by name, so a name missing from the bound data throws
    ''' here.
    ''' </summary>
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

        dg.DisplayLayout.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)

        dg.DisplayLayout.Bands(0).Columns("NDTRequestID").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("NDTRequestWeldNo").Header.Caption = "Weld No."
        dg.DisplayLayout.Bands(0).Columns("NDTRequestWeldNo").Width = 50
        dg.DisplayLayout.Bands(0).Columns("NDTRequestWeldNo").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        dg.DisplayLayout.Bands(0).Columns("NDTRequestSpoolNo").Header.Caption = "Spool No."
        dg.DisplayLayout.Bands(0).Columns("NDTRequestSpoolNo").Width = 50
        dg.DisplayLayout.Bands(0).Columns("NDTRequestSpoolNo").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        dg.DisplayLayout.Bands(0).Columns("NDTRequestDrawing").Header.Caption = "Drawing"
        dg.DisplayLayout.Bands(0).Columns("NDTRequestDrawing").Width = 100
        dg.DisplayLayout.Bands(0).Columns("NDTRequestDrawing").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        dg.DisplayLayout.Bands(0).Columns("NDTRequestOD").Header.Caption = "OD"
        dg.DisplayLayout.Bands(0).Columns("NDTRequestOD").Width = 50
        dg.DisplayLayout.Bands(0).Columns("NDTRequestWT").Header.Caption = "WT"
        dg.DisplayLayout.Bands(0).Columns("NDTRequestWT").Width = 50
        dg.DisplayLayout.Bands(0).Columns("NDTRequestMaterial").Header.Caption = "Material"
        dg.DisplayLayout.Bands(0).Columns("NDTRequestMaterial").Width = 300
        dg.DisplayLayout.Bands(0).Columns("NDTRequestWPS").Header.Caption = "WPS"
        dg.DisplayLayout.Bands(0).Columns("NDTRequestWPS").Width = 80
        dg.DisplayLayout.Bands(0).Columns("NDTRequestWPS").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        dg.DisplayLayout.Bands(0).Columns("NDTRequestWelderCode").Header.Caption = "Welder"
        dg.DisplayLayout.Bands(0).Columns("NDTRequestWelderCode").Width = 50
        dg.DisplayLayout.Bands(0).Columns("NDTRequestWelderCode").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        dg.DisplayLayout.Bands(0).Columns("NDTRequestWeldPass").Header.Caption = "Pass"
        dg.DisplayLayout.Bands(0).Columns("NDTRequestWeldPass").Width = 80
        dg.DisplayLayout.Bands(0).Columns("NDTRequestWeldPass").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        dg.DisplayLayout.Bands(0).Columns("NDTRequestNDTType").Header.Caption = "NDT Type"
        dg.DisplayLayout.Bands(0).Columns("NDTRequestNDTType").Width = 50
        dg.DisplayLayout.Bands(0).Columns("NDTRequestNDTType").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        dg.DisplayLayout.Bands(0).Columns("NDTRequestComment").Header.Caption = "Comment"
        dg.DisplayLayout.Bands(0).Columns("NDTRequestIsComplete").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("NDTRequestIsCancelled").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("NDTRequestJobID").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("WeldID").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("NDTRequestVisual").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("NDTRequestLocation").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("NDTRequestProductionTest").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("NDTRequestCode").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("NDTRequestType").Hidden = True

    End Sub

    ''' <summary>
    ''' Each open request of the job is passed to NDTRequestUpdate by its first column before
    ''' anything is shown, and the requests are read again for their test types. A label is only
    ''' ever switched to "yes" here and never reset, so one row asking for a test is enough. InStr
    ''' matches anywhere in the text, so a type such as "UT/RT" marks both labels.
    ''' </summary>
    Private Sub frmNDTRequestView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim dsNDTDetails As DataSet = clsDatabaseFunctions.NDTRequestGetDataset(0, False, False, gJobID)

        For x As Integer = 0 To dsNDTDetails.Tables(0).Rows.Count - 1
            clsDatabaseFunctions.NDTRequestUpdate(dsNDTDetails.Tables(0).Rows(x).Item(0))
        Next
        dsNDTDetails = clsDatabaseFunctions.NDTRequestGetDataset(0, False, False, gJobID)

        For x As Integer = 0 To dsNDTDetails.Tables(0).Rows.Count - 1
            If InStr(dsNDTDetails.Tables(0).Rows(x).Item("NDTRequestNDTType"), "UT") > 0 Then
                lblUT.Text = "UT : yes"
            End If
            If InStr(dsNDTDetails.Tables(0).Rows(x).Item("NDTRequestNDTType"), "RT") > 0 Then
                lblRT.Text = "RT : yes"
            End If
            If InStr(dsNDTDetails.Tables(0).Rows(x).Item("NDTRequestNDTType"), "MP") > 0 Then
                lblMP.Text = "MP : yes"
            End If
            If InStr(dsNDTDetails.Tables(0).Rows(x).Item("NDTRequestNDTType"), "DP") > 0 Then
                lblDP.Text = "DP : yes"
            End If
        Next

        ' The header, text boxes and grid are filled only after the NDTRequestUpdate pass, so they
        ' show the refreshed values.
        PopulateForm()

        lblMsg.Text = ""

        Populatedg()

    End Sub

    ''' <summary>
    ''' Every item click first runs SaveData, so text-box edits reach the database before the
    ''' report, export, email or close, Exit included.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        SaveData()

        ' Items are matched by their displayed caption. An item with any other caption only
        ' triggers the save.
        Select Case e.Item.Text
            Case "PDF"
                ' The report viewer reads the test labels and the report path from these globals,
                ' so they must be set before the form is opened.
                garrNDTTest(0) = lblUT.Text
                garrNDTTest(1) = lblRT.Text
                garrNDTTest(2) = lblMP.Text
                garrNDTTest(3) = lblDP.Text
                gRptFileName = "\Reports\rptNDTRequestReport.rpt"
                Dim oForm As New frmReportViewer
                oForm.ShowDialog()
            Case "Excel"
                Export()
            Case "Email"
                ' CreateFile runs only once Outlook is available. If the PDF fails, strAttachFile
                ' becomes Nothing and the email is still opened, just without an attachment.
                If CheckOutlook() = True Then
                    strAttachFile = CreateFile()
                    CreateEmail()
                End If
            Case "Exit"
                Close()
        End Select

    End Sub

#End Region

End Class
