Imports System.Data

Public Class frmChargeTypeView


    ''' <summary>
    ''' Fetches the charge types for the given type and category through
    ''' clsDatabaseFunctions.ChargeTypeGetDataset and rebinds the grid to them. Every caller passes
    ''' an empty category, and the type is either empty or the search box text.
    ''' </summary>
    Private Sub PopulateDG(ByVal strType As String, ByVal strCategory As String)

        Dim ds As DataSet

        ds = clsDatabaseFunctions.ChargeTypeGetDataset(strType, strCategory)

        dg.DataSource = ds
        dg.DataBind()

    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        ' Column 0 is hidden but is still read by the Update handler as the charge ID, so the
        ' dataset must keep the ID as its first column.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True

        dg.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Description"

        dg.DisplayLayout.Bands(0).Columns(2).Width = 100
        dg.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Rate"
        ' The "c" format shows the rates as currency in the current culture.
        dg.DisplayLayout.Bands(0).Columns(2).Format = "c"
        dg.DisplayLayout.Bands(0).Columns(2).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        dg.DisplayLayout.Bands(0).Columns(3).Width = 100
        dg.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Hydro Rate"
        dg.DisplayLayout.Bands(0).Columns(3).Format = "c"
        dg.DisplayLayout.Bands(0).Columns(3).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

    End Sub

    Private Sub frmChargeTypeView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call PopulateDG("", "")

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        Call PopulateDG(txtType.Text, "")

    End Sub

    ''' <summary>
    ''' Hands the selection to frmChargeTypeEdit through ApplicationVariables.gChargeID. Insert sets
    ''' it to 0, and Update sets it from the active row's hidden ID.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        Dim frm As frmChargeTypeEdit
        Dim intID As Object

        Select Case e.Item.Text
            Case Is = "Insert"
                ApplicationVariables.gChargeID = 0

            Case Is = "Update"

                ' With no active row this throws, and the edit dialog is not opened.
                Try
                    intID = dg.ActiveRow.Cells(0).Value
                    ' CLng also throws on a DBNull or non-numeric ID, which the Catch handles the
                    ' same way.
                    ApplicationVariables.gChargeID = CLng(intID)
                Catch ex As Exception
                    ApplicationVariables.gChargeID = 0
                    Exit Sub
                End Try

        End Select

        frm = New frmChargeTypeEdit
        ' The Finally disposes the dialog even if ShowDialog throws.
        Try
            frm.ShowDialog()
        Finally
            frm.Dispose()
        End Try

        ' Reloads with the current search text so the grid shows any change made in the dialog.
        Call PopulateDG(txtType.Text, "")

    End Sub

End Class
