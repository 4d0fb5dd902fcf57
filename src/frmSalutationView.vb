' A form that lists salutations in a grid, filtered by search text, and inserts, updates or
' deletes them through an explorer-bar menu. The chosen key reaches the edit dialog only through
' the shared ApplicationVariables.gSalutationID, which must be set before ShowDialog. Every menu
' click ends by reloading the grid with the current search text.
Imports ValtatiaGeneric

Public Class frmSalutationView

    ''' <summary>
    ''' Rebinds the grid to the dataset returned for the given text; form load passes an empty
    ''' string.
    ''' </summary>
    Private Sub PopulateDG(ByVal strSalutation As String)
        Dim ds As DataSet

        ds = clsDatabaseFunctions.SalutationGetDataset(strSalutation)
        Me.dg.DataSource = ds
        Me.dg.DataBind()

    End Sub
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        Me.dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        ' Column 0 holds the key read by Update and Delete, so it is hidden but must stay first.
        Me.dg.DisplayLayout.Bands(0).Columns(0).Hidden = True

    End Sub
    Private Sub frmSalutationView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateDG("")

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtSalutation.Text)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim strItemName As String = e.Item.Text
        Dim frmSalutationEdit As frmSalutationEdit
        Select Case strItemName
            Case "Insert"
                ApplicationVariables.gSalutationID = 0
                frmSalutationEdit = New frmSalutationEdit
                frmSalutationEdit.ShowDialog()
            Case "Update"
                Dim ActionKey As Object
                ' With no active row, Exit Select skips the dialog, but the grid is still
                ' refreshed at the end.
                If dg.ActiveRow Is Nothing Then Exit Select
                ActionKey = dg.ActiveRow.Cells(0).Value
                Try
                    ApplicationVariables.gSalutationID = CType(ActionKey, Integer)
                Catch ex As Exception
                    ' If the key cannot convert to Integer, the ID falls back to 0, the same value
                    ' Insert uses.
                    ApplicationVariables.gSalutationID = 0
                End Try
                frmSalutationEdit = New frmSalutationEdit
                frmSalutationEdit.ShowDialog()
            Case "Delete"
                Dim ActionKey As Object
                Dim m As Object
                m = MsgBox("Are you sure you want to delete user?", MsgBoxStyle.OkCancel, "Deleting User")
                Select Case m
                    Case MsgBoxResult.Ok
                        Dim dataset As xSalutationDataSet
                        Dim dataAdapter As xSalutationDataAdapter
                        dataset = New xSalutationDataSet
                        dataAdapter = New xSalutationDataAdapter
                        ' The active-row check comes after confirmation, so the prompt appears
                        ' even with nothing selected.
                        If dg.ActiveRow Is Nothing Then Exit Select
                        ActionKey = dg.ActiveRow.Cells(0).Value
                        Try
                            dataAdapter.Fill(dataset, ActionKey)
                            ' Deletes only the first row filled for the key; if none was filled,
                            ' the index throws and the catch shows its message.
                            dataset.xSalutation(0).Delete()
                            dataAdapter.Update(dataset)

                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Deleting User")
                        End Try
                End Select
            Case Else

        End Select
        PopulateDG(txtSalutation.Text)
    End Sub
End Class
