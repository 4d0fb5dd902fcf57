' Builds a request-for-pricing email in Outlook for the current order. On load the form fills the
' parts grid, collects supplier email addresses into the BCC box, sets the subject and exports the
' order's parts report to a PDF whose path goes in the attachment box. The email button first gets
' an Outlook instance through CheckOutlook, then re-exports the PDF and calls CreateEmail, which
' relies on moApp being set. The HTML body comes from a signature template whose placeholders are
' filled in code. ApplicationVariables.gOrderID selects the data for the grid, the supplier query
' and the report.
Imports System.Windows.Forms
Imports System.IO
Imports System.Text
Imports Outlook = Microsoft.Office.Interop.Outlook

Public Class frmRequestPricing

    Private OpenFileDialog1 As New OpenFileDialog()
    ''' <summary>
    ''' Set only by CheckOutlook; CreateEmail dereferences it, so CheckOutlook must have returned
    ''' True first.
    ''' </summary>
    Private WithEvents moApp As Outlook.Application
    ''' <summary>
    ''' Starts True and is cleared only when an already running Outlook instance is found.
    ''' </summary>
    Private mbKillMe As Boolean = True
    ''' <summary>
    ''' Holds the most recently created mail item and is replaced on each CreateEmail call.
    ''' </summary>
    Private oEmail As Outlook.MailItem


    ''' <summary>
    ''' GetObject with no path returns a running Outlook instance and throws if none is running. In
    ''' that case a new instance is started and given 500 ms to come up. A message is shown and
    ''' False is returned only if no instance was obtained either way.
    ''' </summary>
    Private Function CheckOutlook() As Boolean

        Dim myret As Boolean = True
        Try
            Me.moApp = GetObject(, "Outlook.Application")
            Me.mbKillMe = False

        Catch ex As System.Exception
            If Me.moApp Is Nothing Then
                Me.moApp = New Outlook.Application
                System.Threading.Thread.Sleep(500)
            End If

        End Try

        If Me.moApp Is Nothing Then
            MessageBox.Show("Outlook is not installed or available.", "Outlook Error", MessageBoxButtons.OK)
            myret = False
        Else
            myret = True
        End If

        Return myret

    End Function

    ''' <summary>
    ''' The mail item has an empty To line, so suppliers receive it only through BCC. The cursor is
    ''' reset after the Try block, so it returns to default even when the Catch runs.
    ''' </summary>
    Private Sub CreateEmail()
        Me.Cursor = Cursors.WaitCursor
        Dim arrAttachments() As String
        Try
            ' A failure creating the item is handled by the Catch below.
            Me.oEmail = Me.moApp.CreateItem(Outlook.OlItemType.olMailItem)
            With Me.oEmail
                .To = ""
                .BCC = txtBBC.Text
                .Subject = txtSubject.Text
                .BodyFormat = Outlook.OlBodyFormat.olFormatHTML
                .HTMLBody = GetQuoteBodyText()
                .Importance = Outlook.OlImportance.olImportanceHigh
                .ReadReceiptRequested = True
                .Recipients.ResolveAll()
                If Not String.IsNullOrEmpty(txtAttachment.Text) Then
                    ' The attachment box holds paths separated by semicolons, for example
                    ' "a.pdf;b.pdf", which splits into two entries and two Add calls.
                    arrAttachments = Split(txtAttachment.Text, ";")
                    For i = 0 To arrAttachments.Length - 1
                        .Attachments.Add(arrAttachments(i))
                    Next
                End If
                ' The item is saved to the mailbox before being shown, so the user reviews and
                ' sends it from Outlook.
                .Save()
                .Display()
            End With

        Catch ex As Exception
            ' Any failure in the block above, including a missing attachment, shows its own message.
            MessageBox.Show(ex.Message, "Email Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

        Me.Cursor = Cursors.Default()


    End Sub

    ''' <summary>
    ''' The body consists only of the filled signature template, so an unreadable template yields an
    ''' empty body.
    ''' </summary>
    Private Function GetQuoteBodyText() As String
        Dim sbMailBody As New StringBuilder

        sbMailBody.Append(GetEmailSignature)

        Return sbMailBody.ToString

    End Function
    Private Function GetEmailSignature() As String
        Dim strOutput As String
        Dim strTempletePath As String


        ' The template is looked up beside the executable, not in the current directory.
        strTempletePath = _
             Application.StartupPath & "\RWSignature.htm"

        strOutput = GetFileContents(strTempletePath)

        Return ParseContents(strOutput)

    End Function
    Function GetFileContents(ByVal FullPath As String) As String

        Dim strContents As String
        Try
            Dim objReader As StreamReader
            objReader = New StreamReader(FullPath)

            strContents = objReader.ReadToEnd()

            objReader.Close()

            Return strContents

        Catch ex As Exception
            ' If the template cannot be read, empty contents are returned.
            Return String.Empty

        End Try
    End Function

    ''' <summary>
    ''' StringBuilder.Replace substitutes every occurrence of each marker. A marker that is absent
    ''' from the template leaves it unchanged, and an empty template stays empty.
    ''' </summary>
    Private Function ParseContents(ByVal contents As String) As String
        Dim sbMailBody As New StringBuilder(contents)

        Dim sbMessageBodyDetails As New StringBuilder

        sbMessageBodyDetails.Append("<font style='font-family: tahoma;font-size: 10pt'>To Whom It May Concern:</font>,")
        sbMessageBodyDetails.Append("<br>")
        sbMessageBodyDetails.Append("<br>")
        sbMessageBodyDetails.Append("<font style='font-family: tahoma;font-size: 10pt'>Could you please quote on the items listed in the attached file.</font>")
        sbMessageBodyDetails.Append("<br>")
        sbMessageBodyDetails.Append("<font style='font-family: tahoma;font-size: 10pt'>Please do not hesitate to contact me for further information.</font>")
        sbMessageBodyDetails.Append("<br>")
        sbMessageBodyDetails.Append("<font style='font-family: tahoma;font-size: 10pt'>Thank you</font>")

        Dim sbEmployeeName As New StringBuilder

        sbEmployeeName.Append("<font style='font-family: tahoma;font-size: 10pt'>Jordan Miles</font>")

        Dim sbEmployeePosition As New StringBuilder

        sbEmployeePosition.Append("<font style='font-family: tahoma;font-size: 10pt'>Account Manager</font>")

        sbMailBody.Replace("!MessageBody!", sbMessageBodyDetails.ToString)
        sbMailBody.Replace("!EmployeeName!", sbEmployeeName.ToString)
        sbMailBody.Replace("!EmploayeePosition!", sbEmployeePosition.ToString)

        ' This marker is removed, so it never appears literally in the sent mail.
        sbMailBody.Replace("!EmployeeQualifications!", "")

        Return sbMailBody.ToString
    End Function

    ''' <summary>
    ''' The path is returned even when the export fails and the message box is shown. The caller
    ''' then attaches whatever file, if any, exists at that location.
    ''' </summary>
    Private Function CreateFile() As String
        Dim strFullFileName As String
        Dim ds As DataSet

        strFullFileName = Application.CommonAppDataPath & "\Northwind Metals.pdf"

        Dim reportObj As CrystalDecisions.CrystalReports.Engine.ReportDocument

        Try
            ' Deleting first means a failed export cannot leave an older PDF to be attached as if
            ' it were current.
            If File.Exists(strFullFileName) Then
                File.Delete(strFullFileName)
            End If

            Threading.Thread.Sleep(100)

            Dim strReportFileName As String

            reportObj = New CrystalDecisions.CrystalReports.Engine.ReportDocument

            strReportFileName = System.Windows.Forms.Application.StartupPath
            strReportFileName &= "\Reports\rptRequestPricingReport.rpt"
            reportObj.Load(strReportFileName)

            ' The report is built when the form loads and again before each email, so quantity
            ' edits saved from the grid are in this file.
            ds = clsDatabaseFunctions.OrderPartsGetDataset(ApplicationVariables.gOrderID, 0)

            ' Only the first table of the dataset feeds the report.
            reportObj.SetDataSource(ds.Tables(0))
            reportObj.ExportToDisk(CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat, strFullFileName)

        Catch ex As Exception

            MessageBox.Show("Report Error :" & ex.Message)
        Finally
            ' These objects are released whether or not the export succeeded, including when the
            ' report failed to load.
            If ds IsNot Nothing Then
                ds.Dispose()
            End If
            If reportObj IsNot Nothing Then
                reportObj.Close()
                reportObj.Dispose()
            End If
        End Try

        Return strFullFileName


    End Function

    ''' <summary>
    ''' With no order selected (gOrderID of 0 or less), the grid is left unbound.
    ''' </summary>
    Private Sub PopulatedgParts()
        Dim ds As DataSet

        If ApplicationVariables.gOrderID > 0 Then

            ds = clsDatabaseFunctions.OrderPartsGetDataset(ApplicationVariables.gOrderID, 0)

            dgParts.DataSource = ds
            dgParts.DataBind()

        End If

    End Sub

    ''' <summary>
    ''' This event fires for any cell change. The database is written only when the changed cell is
    ''' the active quantity cell with a non-null value, keyed by the row's OrderPartID. Programmatic
    ''' changes to other cells are therefore not saved.
    ''' </summary>
    Private Sub dgParts_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dgParts.AfterCellUpdate
        Dim myQty As Double

        With e.Cell.Row

            If .Cells("OrderPartQuantity").IsActiveCell AndAlso Not IsDBNull(.Cells("OrderPartQuantity").Value) Then

                myQty = .Cells("OrderPartQuantity").Value
                clsDatabaseFunctions.OrderPartsUpdate(.Cells("OrderPartID").Value, myQty, True, 0, 0)

            End If

        End With

    End Sub

    ''' <summary>
    ''' Except for the quantity column, every shown column is disabled and the key columns are
    ''' hidden, so quantity is the only value a user can edit.
    ''' </summary>
    Private Sub dgParts_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgParts.InitializeLayout

        With Me.dgParts
            .DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
            .DisplayLayout.Bands(0).Columns("OrderPartID").Hidden = True
            .DisplayLayout.Bands(0).Columns("PartDescription").Header.Caption = "Part Number"
            .DisplayLayout.Bands(0).Columns("PartDescription").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            .DisplayLayout.Bands(0).Columns("PartNumber").Header.Caption = "Description"
            .DisplayLayout.Bands(0).Columns("PartNumber").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            .DisplayLayout.Bands(0).Columns("OrderPartQuantity").Header.Caption = "Quantity"
            .DisplayLayout.Bands(0).Columns("OrderPartQuantity").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .DisplayLayout.Bands(0).Columns("OrderID").Hidden = True
            .DisplayLayout.Bands(0).Columns("PartID").Hidden = True
            .DisplayLayout.Bands(0).Columns("OrderPartReceiveQuantity").Hidden = True
            .DisplayLayout.Bands(0).Columns("OrderPartBackOrderQuantity").Hidden = True

        End With

    End Sub

    Private Sub PopulatedgSuppliers()
        Dim strBBCAddress As String
        Dim sql As String
        Dim ds As DataSet
        Dim oGeneralMethods As New clsGeneralMethods

        ' Returns one row per supplier linked to the current order, joined to its company record
        ' for the email address.
        sql = "SELECT aOrderSuppliers.OrderSuppliersID, xCompanies.CompanyCode, xCompanies.CompanyName, aOrderSuppliers.OrderSuppliersPrimary, aOrderSuppliers.OrderSuppliersNote, aOrderSuppliers.OrderSuppliersIsEmailed, aOrderSuppliers.OrderSuppliersEmailedDate, aOrderSuppliers.OrderSuppliersIsFollowup, aOrderSuppliers.OrderSuppliersFollowupDate, aOrderSuppliers.OrderID, xCompanies.CompanyEmail FROM aOrderSuppliers INNER JOIN xCompanies ON aOrderSuppliers.OrderSuppliersSupplierID = xCompanies.CompanyID WHERE(aOrderSuppliers.OrderID = " & ApplicationVariables.gOrderID & ")"
        ds = clsDatabaseFunctions.SQLExecuteDataset(sql)

        For i = 0 To ds.Tables(0).Rows.Count - 1
            If Not String.IsNullOrEmpty(ds.Tables(0).Rows(i)("CompanyEmail")) Then
                If oGeneralMethods.ParseEmailAddress(ds.Tables(0).Rows(i)("CompanyEmail")) Then
                    ' strBBCAddress starts as Nothing, so the first accepted address is taken
                    ' without a leading separator.
                    If String.IsNullOrEmpty(strBBCAddress) Then
                        strBBCAddress = ds.Tables(0).Rows(i)("CompanyEmail")
                    Else
                        strBBCAddress = strBBCAddress & ";" & ds.Tables(0).Rows(i)("CompanyEmail")
                    End If
                End If
            End If
        Next

        txtBBC.Text = strBBCAddress


    End Sub

    ''' <summary>
    ''' Checking Outlook first avoids exporting the report when no mail can be created. The returned
    ''' path is not used here, because the attachment box already holds it from load.
    ''' </summary>
    Private Sub btnEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmail.Click

        If CheckOutlook() Then
            CreateFile()
            CreateEmail()
        End If

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The subject is set before the export, and the report's PDF path becomes the first attachment
    ''' entry.
    ''' </summary>
    Private Sub frmRequestPricing_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        PopulatedgParts()
        PopulatedgSuppliers()

        txtSubject.Text = "Request Pricing"

        txtAttachment.Text = CreateFile()

    End Sub

    Private Sub btnBrowseKeyFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseKeyFile.Click

        OpenFileDialog1.Filter = "PDF Files (*.PDF|*.PDF|All files (*.*)|*.*"
        OpenFileDialog1.FilterIndex = 2
        OpenFileDialog1.RestoreDirectory = True

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

            ' A second pick is appended after a semicolon, the same separator CreateEmail splits
            ' on, so "report.pdf" plus "spec.pdf" becomes "report.pdf;spec.pdf".
            If String.IsNullOrEmpty(txtAttachment.Text) Then
                txtAttachment.Text = OpenFileDialog1.FileName
            Else
                txtAttachment.Text &= ";" & OpenFileDialog1.FileName
            End If

        End If

    End Sub


End Class
