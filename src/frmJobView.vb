''' <summary>
''' Lists jobs in a grid filtered by number prefix, description text and a status code, and opens
''' the job editing dialogs for a chosen row or for a new job. The chosen job reaches those dialogs
''' through shared globals: gJobID, gJobUpdate and gJobType are set before a dialog opens, and
''' gJobID is put back to 0 afterwards. OpenJobForm alternates between the job and spool dialogs
''' while gSpoolOpen stays True. After the dialogs close, the grid is refilled with the current
''' search text so edits show up.
''' </summary>
Public Class frmJobView

    ''' <summary>
    ''' With an empty number, the checked radio button supplies both a prefix and a code: the Active
    ''' buttons give 1 and the Completed buttons give 3. For example, Completed R sends ("R",
    ''' description, 3). View All, or no button checked, leaves the number empty and the code at 0.
    ''' </summary>
    Private Sub PopulateDG(ByVal strNumber As String, ByVal strDescription As String)

        ' When a number is typed, the radio filter is skipped and no status (0) is passed with the
        ' typed text, as View All does.
        Dim intJobType As Integer = 0

        If String.IsNullOrEmpty(strNumber) Then
            If rdActiveG.Checked Then
                strNumber = "G"
                intJobType = 1
            ElseIf rdActiveR.Checked Then
                strNumber = "R"
                intJobType = 1
            ElseIf rdCompletedG.Checked Then
                strNumber = "G"
                intJobType = 3
            ElseIf rdCompletedR.Checked Then
                strNumber = "R"
                intJobType = 3
            ElseIf rdViewAll.Checked Then
                intJobType = 0

            End If
        End If

        ' dg_InitializeLayout looks up columns by name, so the returned table must contain JobID,
        ' JobNumber, JobRevision, JobDescription, JobDate, CompanyName and StatusName.
        Dim ds As DataSet = clsDatabaseFunctions.JobGetDataset(strNumber, strDescription, intJobType)
        dg.DataSource = ds
        dg.DataBind()

    End Sub

    Private Sub dg_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles dg.DoubleClickRow
        Try
            ' With no active row this throws, and the catch clears gJobID and shows the error.
            Dim lngJobID As Long = CLng(dg.ActiveRow.Cells("JobID").Value)
            ' The globals are set just before OpenJobForm and gJobID is reset right after, so a
            ' later dialog never sees a stale job.
            gJobID = lngJobID
            gJobUpdate = True
            OpenJobForm()
            gJobID = 0
            PopulateDG(txtNumber.Text, txtDescription.Text)
        Catch ex As Exception
            gJobID = 0
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        ' JobID stays in the grid while hidden because the row handlers read it. Edit Job and NDT
        ' Request read it as cell 0, so they depend on it staying the first column.
        dg.DisplayLayout.Bands(0).Columns("JobID").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("JobNumber").Header.Caption = "Number"
        dg.DisplayLayout.Bands(0).Columns("JobNumber").Width = 100
        dg.DisplayLayout.Bands(0).Columns("JobRevision").Header.Caption = "Rev"
        dg.DisplayLayout.Bands(0).Columns("JobRevision").Width = 80
        dg.DisplayLayout.Bands(0).Columns("JobRevision").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        dg.DisplayLayout.Bands(0).Columns("JobDescription").Header.Caption = "Description"
        dg.DisplayLayout.Bands(0).Columns("JobDescription").Width = 300
        dg.DisplayLayout.Bands(0).Columns("JobDate").Header.Caption = "Date"
        dg.DisplayLayout.Bands(0).Columns("JobDate").Width = 100
        dg.DisplayLayout.Bands(0).Columns("CompanyName").Header.Caption = "Customer"
        dg.DisplayLayout.Bands(0).Columns("CompanyName").Width = 200
        dg.DisplayLayout.Bands(0).Columns("StatusName").Header.Caption = "Status"
        dg.DisplayLayout.Bands(0).Columns("StatusName").Width = 100
    End Sub
    ''' <summary>
    ''' Although named for companies, this handles this form's Load. It selects Active R before the
    ''' first fill, so startup shows R jobs with code 1.
    ''' </summary>
    Private Sub frmCompaniesView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rdActiveG.Checked = False
        rdActiveR.Checked = True
        rdCompletedG.Checked = False
        rdCompletedR.Checked = False
        PopulateDG(txtNumber.Text, txtDescription.Text)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtNumber.Text, txtDescription.Text)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Select Case e.Item.Text
            ' New jobs pass gJobID 0 with the prefix in gJobType.
            Case "New R Job"
                gJobType = "R"
                gJobID = 0
                gJobUpdate = True
                OpenJobForm()
            Case "New G Job"
                gJobType = "G"
                gJobID = 0
                gJobUpdate = True
                OpenJobForm()
            Case "Edit Job"
                ' Unlike the double-click handler, a failure here is swallowed without a message;
                ' gJobID is still reset.
                Try
                    Dim lngJobID As Long = CLng(dg.ActiveRow.Cells(0).Value)
                    gJobID = lngJobID
                    gJobUpdate = True
                    OpenJobForm()
                    gJobID = 0
                Catch ex As Exception
                    gJobID = 0
                End Try
            Case "NDT Request"
                ' This branch checks for a missing row up front instead of relying on a catch.
                If dg.ActiveRow IsNot Nothing Then
                    gJobID = CLng(dg.ActiveRow.Cells(0).Value)
                    Dim frm1 As frmNDTRequestView = New frmNDTRequestView
                    frm1.ShowDialog()
                    frm1.Dispose()
                    gJobID = 0
                End If
        End Select

        ' The grid is refreshed after every item, including ones no case matches.
        PopulateDG(txtNumber.Text, txtDescription.Text)
    End Sub

    Private Sub OpenJobForm()

        ' gSpoolOpen is cleared before each job dialog. If that dialog leaves it True, the spool
        ' dialog follows. The flag is then read again, so a spool dialog that leaves it True
        ' reopens the job dialog.
        Dim bReopen As Boolean
        Dim frmJobForm As Form
        Do
            gSpoolOpen = False
            frmJobForm = New frmJobEdit
            frmJobForm.ShowDialog()
            bReopen = gSpoolOpen
            frmJobForm.Dispose()
            If bReopen Then
                frmJobForm = New frmSpoolEdit
                frmJobForm.ShowDialog()
                frmJobForm.Dispose()
            End If
            bReopen = gSpoolOpen
        Loop While bReopen

    End Sub

    Private Sub FillForm(ByVal frm As frmJobEdit)
        Try
            ' Copies the grid's second cell into the edit form's number box; any error is shown in
            ' a message box.
            frm.txtNumber.Text = CStr(dg.ActiveRow.Cells(1).Value)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub dg_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles dg.MouseHover
        ' The hover hint is cleared again when the mouse leaves the grid.
        lblMsg.Text = "Double click on job to select job to edit."
    End Sub
    Private Sub dg_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles dg.MouseLeave
        lblMsg.Text = ""
    End Sub

End Class
