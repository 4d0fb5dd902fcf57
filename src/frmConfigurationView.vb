' Looks up configuration entries by key, value and PC filters taken from three text boxes and
' binds them to dg, on load and on each Search click. PopulateDG is the single loading path, so
' the data shown always reflects the filter text at the moment of the call. Explorer bar items
' open frmConfigurationEdit modally, handing it a key through the shared
' ApplicationVariables.gConfigurationKey, and then reload with the current filters.
Imports Infragistics.Win.UltraWinGrid

Public Class frmConfigurationView

#Region "Populate"
    Private Sub PopulateDG(ByVal strKey As String, ByVal strValue As String, ByVal strPC As String)
        ' The filter text is passed as typed, so on load it is whatever the text boxes start with.
        Dim ds As DataSet = clsDatabaseFunctions.ConfigurationGetDataset(strKey, strValue, strPC)
        dg.DataSource = ds
        dg.DataBind()
    End Sub
#End Region

#Region "Initialize"
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)

        ' Indexing columns 0 to 2 needs the bound table's first band to have at least three
        ' columns.
        dg.DisplayLayout.Bands(0).Columns(0).Width = 100
        dg.DisplayLayout.Bands(0).Columns(1).Width = 100
        dg.DisplayLayout.Bands(0).Columns(2).Width = 100
    End Sub
#End Region

    Private Sub frmConfigurations_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        PopulateDG(txtKey.Text, txtValue.Text, txtPC.Text)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearch.Click
        PopulateDG(txtKey.Text, txtValue.Text, txtPC.Text)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            ' Items are matched by their displayed text; any other text skips both cases and only
            ' refreshes.
            Select Case e.Item.Text
                Case "Insert"
                    ' Clearing the shared key keeps a value left by an earlier Update from
                    ' reaching the new dialog.
                    ApplicationVariables.gConfigurationKey = ""
                    Using oView As New frmConfigurationEdit
                        oView.ShowDialog()
                    End Using
                Case "Update"
                    Dim value As Object
                    ' With no active row, ActiveRow is Nothing and the read throws, so the key is
                    ' cleared and no editor opens.
                    Try
                        ' The first column of the selected row is the key handed to the dialog.
                        value = dg.ActiveRow.Cells(0).Value
                        ApplicationVariables.gConfigurationKey = CStr(value)
                    Catch ex As Exception
                        ApplicationVariables.gConfigurationKey = ""
                        Exit Sub
                    End Try
                    Using oView As New frmConfigurationEdit
                        oView.ShowDialog()
                    End Using

            End Select
            ' Refreshes after any item click, including after a dialog that was cancelled; the
            ' outer Catch reports any failure here to the user.
            PopulateDG(txtKey.Text, txtValue.Text, txtPC.Text)
        Catch ex As Exception
            ' Errors from the dialog or the reload are shown to the user and not rethrown.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
