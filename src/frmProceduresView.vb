''' <summary>
''' Lists procedures matching the description text in a grid and opens frmProceduresEdit for the
''' chosen row. The dialog gets the record through the shared gProcedureID, which is set before
''' ShowDialog and reset to 0 afterwards; Insert sets it to 0 before opening. Each time a dialog
''' closes, the grid reloads with the current filter text.
''' </summary>
Public Class frmProceduresView

    Private Sub PopulateDG(ByVal strDescription As String)
        Dim ds As DataSet = clsDatabaseFunctions.ProceduresGetDataset(strDescription)
        dg.DataSource = ds
        dg.DataBind()
    End Sub

    Private Sub dg_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles dg.DoubleClickRow
        Try
            ' Column 0 holds the ID, hidden in InitializeLayout. With no active row this throws,
            ' and the catch only resets the ID.
            Dim lProcedureID As Integer = dg.ActiveRow.Cells(0).Value
            gProcedureID = lProcedureID
            Dim frm As New frmProceduresEdit
            frm.ShowDialog()
            ' Reset so a later dialog opens without this ID.
            gProcedureID = 0
            PopulateDG(txtDescription.Text)
        Catch ex As Exception
            gProcedureID = 0
        End Try
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        ' Hidden rather than removed, because the double-click and Update handlers read the ID
        ' from Cells(0).
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Procedures"

    End Sub

    Private Sub frmCompaniesView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.PopulateDG(txtDescription.Text)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Me.PopulateDG(txtDescription.Text)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick

        Dim strOption As String = e.Item.Text

        If strOption = "Insert" Then
            gProcedureID = 0
            Dim frm As New frmProceduresEdit
            frm.ShowDialog()
        ElseIf strOption = "Update" Then
            Try
                Dim lProcedureID As Object = dg.ActiveRow.Cells(0).Value
                gProcedureID = lProcedureID
                Dim frm As New frmProceduresEdit
                frm.ShowDialog()
            Catch ex As Exception
                ' With no active row, the error is shown, and the reset and reload below still
                ' run.
                MsgBox(ex.Message)
            End Try
        End If
        ' This runs for any clicked item, so the grid reloads even for options other than Insert
        ' and Update.
        gProcedureID = 0
        Me.PopulateDG(txtDescription.Text)

    End Sub

    Private Sub FillForm(ByVal frm As frmJobEdit)
        Try
            ' Copies the grid's second column into the job form's number box.
            frm.txtNumber.Text = dg.ActiveRow.Cells(1).Value

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

End Class
