''' <summary>
''' Picks parts for frmOrderEdit: the ticked PartIDs go back in gsPartIDs, joined by "::".
''' </summary>
Public Class frmPartsSelect
    ''' <summary>
    ''' Running list of ticked PartIDs joined by "::". It is kept across searches, so a part ticked
    ''' before a new search is still returned after PopulateDG rebinds the grid.
    ''' </summary>
    Dim strIDs As String = ""

    Private Sub PopulateDG(ByVal strNumber As String, ByVal strDescription As String)
        ' The description goes to PartsGetDataset first and the number second, the reverse of this
        ' method's parameter order.
        dg.DataSource = clsDatabaseFunctions.PartsGetDataset(strDescription, strNumber, 0)
        dg.DataBind()
    End Sub

    Private Sub dg_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dg.CellChange
        ' Only clicks in the Select column change the list.
        If e.Cell.Column.Key <> "CheckBoxColumn" Then Exit Sub
        ' The cell's Text holds the box's state as just clicked; when it is false the PartID is
        ' taken out, so with "3::7::9", unticking 7 leaves "3::9".
        If Not CBool(e.Cell.Text) Then
            Dim lstIDs As New List(Of String)(strIDs.Split(New String() {"::"}, StringSplitOptions.RemoveEmptyEntries))
            ' List.Remove drops only the first match, which is enough because the adding branch
            ' never lets an ID in twice.
            lstIDs.Remove(CStr(e.Cell.Row.Cells("PartID").Value))
            strIDs = String.Join("::", lstIDs.ToArray())
            Exit Sub
        End If
        If String.IsNullOrEmpty(strIDs) Then
            strIDs = e.Cell.Row.Cells("PartID").Value
        ElseIf InStr("::" & strIDs & "::", "::" & e.Cell.Row.Cells("PartID").Value & "::") = 0 Then
            strIDs &= "::" & e.Cell.Row.Cells("PartID").Value
        End If
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        dg.DisplayLayout.Bands(0).Columns("PartID").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("PartNumber").Header.Caption = "Number"
        dg.DisplayLayout.Bands(0).Columns("PartDescription").Header.Caption = "Description"
        dg.DisplayLayout.Bands(0).Columns("PartCategoryDescription").Header.Caption = "Category"
        dg.DisplayLayout.Bands(0).Columns("PartSubCategory1").Header.Caption = "Sub Category 1"
        dg.DisplayLayout.Bands(0).Columns("PartSubCategory2").Header.Caption = "Sub Category 2"
        ' Any error while adding the Select column, as when layout runs again after a search
        ' rebinds the grid, is ignored and the rest of the layout stands.
        Try
            dg.DisplayLayout.Bands(0).Columns.Add("CheckBoxColumn", "Select")
            dg.DisplayLayout.Bands(0).Columns("CheckBoxColumn").DataType = GetType(Boolean)
            dg.DisplayLayout.Bands(0).Columns("CheckBoxColumn").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmPartsSelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Cleared here, so closing without Select adds no parts to the order.
        gsPartIDs = ""
        PopulateDG("", "")
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' A search only rebinds the grid; strIDs is left as it was.
        PopulateDG(txtNumber.Text, txtDescription.Text)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Select Case e.Item.Text
            Case "Select"
                ' Only Select publishes the list; Exit leaves gsPartIDs as the empty string Load
                ' set.
                gsPartIDs = strIDs
                Me.Close()
            Case "Exit"
                Me.Close()
        End Select
    End Sub
End Class
