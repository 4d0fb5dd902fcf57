' Lists address types in a grid filtered by the search box and lets the user insert, update or
' delete them from an explorer bar. PopulateDG is the only loading path: Load uses an empty
' filter, Search uses txtType, and every explorer-bar click reloads with txtType afterward. Update
' and Delete read the active row's first cell, which the layout hides; Insert and Update set the
' shared gAddressTypeID before opening frmAddressTypeEdit modally.
Imports Infragistics.Win

Public Class frmAddressTypeView
    Private Sub PopulateDG(ByVal strType As String)
        ' Rebinding replaces the whole grid contents, so any row selection is lost after each
        ' reload.
        Dim ds As DataSet = clsDatabaseFunctions.AddressTypeGetDataset(strType, True)
        dg.DataSource = ds
        dg.DataBind()
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = UIElementBorderStyle.Rounded1Etched
        ' Column 0 stays in the data though hidden, because Update and Delete read the ID from
        ' Cells(0).
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(2).Hidden = True
    End Sub

    Private Sub frmAttachmentTypeView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        PopulateDG("")
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtType.Text)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim strItemText As String = e.Item.Text
        Select Case strItemText
            Case "Insert"
                gAddressTypeID = 0
                Dim f As New frmAddressTypeEdit
                f.ShowDialog()
            Case "Update"
                If dg.ActiveRow Is Nothing Then Exit Select
                Dim x As Object = Nothing
                If dg.ActiveRow IsNot Nothing Then x = dg.ActiveRow.Cells(0).Value
                Try
                    ' Converting the cell value can fail, for example on DBNull; the catch then
                    ' falls back to 0.
                    gAddressTypeID = x
                Catch ex As Exception
                    gAddressTypeID = 0
                End Try
                Dim fTyp As New frmAddressTypeEdit
                fTyp.ShowDialog()
            Case "Delete"
                Dim iRes As Object
                iRes = MsgBox("Are you sure you want to delete Address Type?", MsgBoxStyle.OkCancel, "Deleting Address Type")
                ' Cancel matches no case, so nothing is deleted.
                Select Case iRes
                    Case MsgBoxResult.Ok
                        If dg.ActiveRow IsNot Nothing Then
                            Dim x As Object = dg.ActiveRow.Cells(0).Value
                            Try
                                ' A failed status change is reported to the user.
                                If Not clsDatabaseFunctions.AddressTypeUpdateStatus(x, False) Then Throw New Exception("The database did not accept the change.")
                            Catch ex As Exception
                                MsgBox("The Address Type could not be deleted: " & ex.Message, MsgBoxStyle.Exclamation, "Deleting Address Type")
                            End Try
                        End If
                End Select
            Case Else

        End Select
        ' Runs after every item, including unknown ones.
        PopulateDG(txtType.Text)
    End Sub
End Class
