' Lists processes in a grid filtered by the description text box and opens the process editor to
' insert or update one. The chosen record reaches frmProcessesEdit through the shared
' ApplicationVariables.gProcessID, which holds a row's hidden first-column id or 0 for a new
' record. Each path sets that value before the modal ShowDialog, resets it to 0 afterwards, and
' reloads the grid under the same filter.
Imports Infragistics.Win.Misc

Public Class frmProcessesView

    Private Sub PopulateDG(ByVal strDescription As String)
        ' Load, search and every refresh after an edit pass the same text box value, so the filter
        ' stays in place.
        Dim ds As DataSet = clsDatabaseFunctions.ProcessesGetDataset(strDescription)

        dg.DataSource = ds
        dg.DataBind()
    End Sub

    Private Sub dg_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles dg.DoubleClickRow

        Try
            ' With no active row this line throws, and the catch leaves gProcessID at 0 without
            ' opening the editor.
            Dim intId As Integer = dg.ActiveRow.Cells(0).Value
            ApplicationVariables.gProcessID = intId
            Dim frm As New frmProcessesEdit
            frm.ShowDialog()
            ApplicationVariables.gProcessID = 0
            PopulateDG(txtDescription.Text)
        Catch ex As Exception
            ApplicationVariables.gProcessID = 0
        End Try
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        With dg.DisplayLayout
            .BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
            With .Bands(0)
                ' The column is hidden but still bound, because both the double-click and the
                ' Update paths read the id from it.
                .Columns(0).Hidden = True
                .Columns(1).Header.Caption = "Process"
            End With
        End With
    End Sub

    Private Sub frmCompaniesView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateDG(txtDescription.Text)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtDescription.Text)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        With e
            ' Item text other than these two falls through and opens the editor with gProcessID as
            ' it stands.
            Select Case .Item.Text
                Case "Insert"
                    ApplicationVariables.gProcessID = 0
                Case "Update"
                    Try
                        ' With no active row there is no record to update, so no dialog opens;
                        ' this form resets gProcessID to 0 after every dialog.
                        Dim value As Object = dg.ActiveRow.Cells(0).Value
                        ApplicationVariables.gProcessID = value
                    Catch ex As Exception
                        Exit Sub
                    End Try
            End Select
        End With

        Dim frmForm As New frmProcessesEdit
        frmForm.ShowDialog()
        ApplicationVariables.gProcessID = 0

        PopulateDG(txtDescription.Text)
    End Sub
End Class
