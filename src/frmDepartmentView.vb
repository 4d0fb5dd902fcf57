''' <summary>
''' Lists departments in a grid, filtered by the code and name text boxes, and drives insert, update
''' and delete from an explorer bar. Insert and Update set the shared gDepartmentID before opening
''' frmDepartmentEdit modally. Delete asks for confirmation, then passes the active row's ID and
''' False to DepartmentUpdateStatus. The ID always comes from grid column 0, which the layout hides.
''' Every explorer bar click ends by reloading the grid.
''' </summary>
Public Class frmDepartmentView

    Private Sub PopulateDG(ByVal strDepartmentCode As String, ByVal strDepartmentName As String)

        Dim ds As DataSet

        ds = clsDatabaseFunctions.DepartmentGetDataset(strDepartmentCode, strDepartmentName, True)
        dg.DataSource = ds
        dg.DataBind()

    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        ' Column 0 holds the ID that Update and Delete read, so hiding it must not remove it from
        ' the data source.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(1).Width = 200
        dg.DisplayLayout.Bands(0).Columns(3).Hidden = True


    End Sub

    Private Sub frmDepartmentView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        PopulateDG("", "")

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtDepartmentCode.Text, txtDepartmentName.Text)

    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim msg As Object

        Select Case e.Item.Text
            Case "Insert"
                gDepartmentID = 0
                Dim f As New frmDepartmentEdit
                f.ShowDialog()
            Case "Update"

                ' Exit Select leaves only this Select block, so the grid is still refreshed at the
                ' end.
                If dg.ActiveRow Is Nothing Then Exit Select
                Dim Id As Object = dg.ActiveRow.Cells(0).Value
                Try
                    gDepartmentID = CInt(Id)
                Catch ex As Exception
                    ' If the ID is null or not numeric, it falls back to 0, the same value Insert
                    ' uses.
                    gDepartmentID = 0
                End Try

                Dim f As New frmDepartmentEdit
                f.ShowDialog()

            Case "Delete"

                msg = MsgBox("Are you sure you want to delete Department?", MsgBoxStyle.OkCancel, "Deleting Department")


                Select Case msg
                    Case MsgBoxResult.Ok

                        ' Exit Select here leaves only the inner Select on the message box result.
                        If dg.ActiveRow Is Nothing Then Exit Select
                        Dim Id As Object = dg.ActiveRow.Cells(0).Value
                        Try
                            ' A False return is turned into an exception, so a refusal is reported
                            ' in the same message box as a thrown error.
                            If Not clsDatabaseFunctions.DepartmentUpdateStatus(CInt(Id), False) Then Throw New Exception("The database did not accept the change.")
                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Deleting Department")
                        End Try


                    Case Else
                End Select
            Case Else
        End Select

        ' This runs after every item, including a cancelled delete, and reloads with the code
        ' filter and an empty name.
        PopulateDG(txtDepartmentCode.Text, "")
    End Sub


End Class
