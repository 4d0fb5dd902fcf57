' Lists company types in a grid and turns explorer bar commands into insert, update and delete
' actions. PopulateDG fills the grid from clsDatabaseFunctions.CompanyTypeGetDataset using the
' search text. The load and search handlers call it directly. Insert and Update hand a company
' type ID to frmCompanyTypeEdit through the shared ApplicationVariables.gCompanyTypeID, set before
' the dialog opens. Delete clears the row's CompanyTypeShow flag instead of removing the row, and
' every item click ends by reloading the grid with the current search text.
Imports ValtatiaGeneric

Public Class frmCompanyTypeView

    Private Sub PopulateDG(ByVal strType As String, ByVal boolShow As Boolean)
        Dim ds As DataSet
        ds = clsDatabaseFunctions.CompanyTypeGetDataset(strType, boolShow)
        dg.DataSource = ds
        dg.DataBind()
    End Sub
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)
        ' Column 0 holds the ID that Update and Delete read, so it is hidden but must stay first.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
    End Sub

    Private Sub frmCompanyTypeView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        PopulateDG("", True)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtType.Text, True)
    End Sub
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim strCommand As String
        strCommand = e.Item.Text
        Select Case strCommand
            Case "Insert"
                ' Reset to 0 so an ID left by an earlier Update is not carried into the dialog.
                ApplicationVariables.gCompanyTypeID = 0
                Dim f As New frmCompanyTypeEdit

                f.ShowDialog()

            Case "Update"
                Dim lngID As Object
                ' With no selected row, no dialog opens, but the grid is still reloaded below.
                If dg.ActiveRow Is Nothing Then Exit Select
                lngID = dg.ActiveRow.Cells(0).Value
                Try
                    ' A cell value that cannot convert to Integer falls back to 0, the same value
                    ' Insert uses.
                    ApplicationVariables.gCompanyTypeID = CType(lngID, Integer)
                Catch ex As Exception
                    ApplicationVariables.gCompanyTypeID = 0
                End Try

                Dim f As New frmCompanyTypeEdit
                f.ShowDialog()

            Case "Delete"
                Dim x, y
                x = MsgBox("Are you sure you want to delete Company Type?", MsgBoxStyle.OkCancel, "Deleting Company Type")
                y = x
                Select Case y
                    Case MsgBoxResult.Ok

                        Dim ds As New xCompanyTypesDataSet
                        Dim da As New xCompanyTypesDataAdapter
                        Dim lngID As Object
                        If dg.ActiveRow Is Nothing Then Exit Select
                        lngID = dg.ActiveRow.Cells(0).Value
                        Try
                            ' If no row matches this ID, index 0 throws and the Catch shows the
                            ' message.
                            da.Fill(ds, lngID)
                            ' Deleting only sets the show flag to False, then writes the change
                            ' back through the adapter.
                            ds.xCompanyTypes(0).CompanyTypeShow = False

                            da.Update(ds)
                        Catch ex As Exception
                            MsgBox("Company Type could not be deleted: " & ex.Message, MsgBoxStyle.Exclamation, "Deleting Company Type")

                        End Try

                End Select
            Case Else

        End Select
        ' Runs after every item click, including Cancel and unknown items, so dialog changes
        ' appear in the grid.
        PopulateDG(txtType.Text, True)

    End Sub

End Class
