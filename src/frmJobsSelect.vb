''' <summary>
''' Shows a grid of jobs that can be filtered by number and description, and hands the ticked job
''' IDs back through ApplicationVariables.gsJobIDs as one "::"-joined string. Load fills the grid
''' without filters and Search refills it from the text boxes. Each checkbox change adds or removes
''' a row's ID in strIDs, and the explorer bar's Select item publishes strIDs and closes the form,
''' while Exit closes without publishing.
''' </summary>
Public Class frmJobsSelect
    ''' <summary>
    ''' Selected job IDs joined by "::", such as "5::9"; empty means nothing is selected.
    ''' </summary>
    Dim strIDs As String = ""

    Private Sub PopulateDG(ByVal strNumber As String, ByVal strDescription As String)
        Dim ds As DataSet

        ds = clsDatabaseFunctions.JobGetDataset(strNumber, strDescription, 1)

        ' Rebinding does not clear strIDs, so IDs ticked before a new search are kept.
        dg.DataSource = ds
        dg.DataBind()
    End Sub
    Private Sub dg_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dg.CellChange
        Dim blnChecked As Boolean
        ' If TryParse fails, blnChecked stays False, so unreadable text counts as unticked.
        Boolean.TryParse(e.Cell.Row.Cells("CheckBoxColumn").Text, blnChecked)
        If Not blnChecked Then
            ' An unticked row takes its ID out of the list.
            Dim strWrapped As String = ("::" & strIDs & "::").Replace("::" & CStr(e.Cell.Row.Cells("JobID").Value) & "::", "::")
            ' Removing the only ID leaves just "::", which has length 2, so the list becomes
            ' empty.
            If strWrapped.Length > 4 Then
                strIDs = strWrapped.Substring(2, strWrapped.Length - 4)
            Else
                strIDs = ""
            End If
            Exit Sub
        End If

        If String.IsNullOrEmpty(strIDs) Then
            strIDs = e.Cell.Row.Cells("JobID").Value
            Exit Sub
        End If

        ' InStr returns 0 (vbFalse) when there is no match, so an ID is appended only once. The
        ' "::" delimiters stop 1 from matching inside 12.
        If InStr("::" & strIDs & "::", "::" & e.Cell.Row.Cells("JobID").Value & "::") = vbFalse Then
            strIDs = strIDs & "::" & e.Cell.Row.Cells("JobID").Value
        End If
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        'Hide(don't remove) unwanted columns
        dg.DisplayLayout.Bands(0).Columns("JobID").Hidden = True

        dg.DisplayLayout.Bands(0).Columns("JobNumber").Header.Caption = "Number"
        dg.DisplayLayout.Bands(0).Columns("JobNumber").Width = 100

        dg.DisplayLayout.Bands(0).Columns("JobRevision").Hidden = True

        dg.DisplayLayout.Bands(0).Columns("JobDescription").Header.Caption = "Description"
        dg.DisplayLayout.Bands(0).Columns("JobDescription").Width = 300

        dg.DisplayLayout.Bands(0).Columns("JobDate").Header.Caption = "Date"
        dg.DisplayLayout.Bands(0).Columns("JobDate").Width = 100

        dg.DisplayLayout.Bands(0).Columns("CompanyName").Header.Caption = "Customer"
        dg.DisplayLayout.Bands(0).Columns("CompanyName").Width = 200

        dg.DisplayLayout.Bands(0).Columns("StatusName").Header.Caption = "Status"
        dg.DisplayLayout.Bands(0).Columns("StatusName").Width = 100

        ' This unbound column holds the selection state, and CellChange looks it up by this key.
        dg.DisplayLayout.Bands(0).Columns.Add("CheckBoxColumn", "Select")
        dg.DisplayLayout.Bands(0).Columns("CheckBoxColumn").DataType = GetType(Boolean)
        dg.DisplayLayout.Bands(0).Columns("CheckBoxColumn").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
    End Sub

    Private Sub frmJobsSelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateDG("", "")
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtNumber.Text, txtDescription.Text)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Select Case e.Item.Text
            Case Is = "Select"
                ' Only Select publishes the IDs.
                ApplicationVariables.gsJobIDs = strIDs
                Me.Close()
            Case Is = "Exit"
                Me.Close()
        End Select
    End Sub
End Class
