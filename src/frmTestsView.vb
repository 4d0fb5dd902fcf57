' Lists tests in a grid filtered by the text in txtDescription, and opens frmTestsEdit modally to
' add or change one. PopulateDG fetches the filtered dataset and rebinds the grid. It runs on
' load, on search, and after each edit dialog closes, so the list shows any changes. The editor
' gets its record through the shared ApplicationVariables.gTestID: callers set it from the grid's
' hidden first column before ShowDialog and reset it to zero afterwards.
Imports System.Data.SqlClient
Imports DeKlarit.Resources
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Microsoft.Office.Interop
Imports System.Data


Public Class frmTestsView

#Region "Methods and Functions"

    ''' <summary>
    ''' Rebinds the grid to the whole dataset returned for the description filter, which raises the
    ''' layout handler that hides the ID columns.
    ''' </summary>
    Private Sub PopulateDG(ByVal strDescription As String)

        Dim ds As DataSet

        ds = clsDatabaseFunctions.TestGetDataset(strDescription, "")

        dg.DataSource = ds
        dg.DataBind()

    End Sub

#End Region

#Region "Events"


    Private Sub dg_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) _
                    Handles dg.DoubleClickRow

        Try
            Dim ID As Integer

            ' Column 0 holds the hidden ID. With no active row this throws, the catch shows the
            ' message, and the dialog never opens.
            ID = dg.ActiveRow.Cells(0).Value


            'Edit record
            ApplicationVariables.gTestID = ID

            Dim f As New frmTestsEdit
            f.ShowDialog()

            PopulateDG(txtDescription.Text)


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Tests", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' Runs after both success and failure, so a dialog opened later starts from zero rather
        ' than this test's ID.
        ApplicationVariables.gTestID = 0


    End Sub


    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) _
                Handles dg.InitializeLayout


        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.TwoColor


        'Set the column to be invisible (to store ID)

        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Test Name"
        dg.DisplayLayout.Bands(0).Columns(2).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Type"

    End Sub

    Private Sub frmCompaniesView_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
                Handles MyBase.Load


        PopulateDG(txtDescription.Text)

    End Sub


    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        PopulateDG(txtDescription.Text)

    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        'reinitialise these to zero

        ApplicationVariables.gTestID = 0

        ' Insert leaves gTestID at zero. Any item reaches the dialog below, but only Update needs
        ' a selected row.
        Select Case e.Item.Text
            Case "Insert"

            Case "Update"
                'Update the selected test.  Set the global variable to it

                Dim ID As Object
                Try
                    ID = dg.ActiveRow.Cells(0).Value
                    ' With no active row this throws, and the dialog is not opened.
                    ApplicationVariables.gTestID = CLng(ID)
                Catch ex As Exception
                    MessageBox.Show("Please select a test to update.", "Tests", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End Try

        End Select


        'Open the tool and edit
        Dim f As New frmTestsEdit
        f.ShowDialog()

        ' Cleared once the modal dialog closes, before the list is refreshed.
        ApplicationVariables.gTestID = 0

        PopulateDG(txtDescription.Text)

    End Sub

    ''' <summary>
    ''' Binds the combo to all test types, showing TestTypeDescription and returning TestTypeID as
    ''' the selected value.
    ''' </summary>
    Private Sub PopulateCombo(ByVal intID As Integer)

        Dim ds As DataSet

        ds = clsDatabaseFunctions.TestTypeGetDataset("")

        cmbType.DataSource = ds
        cmbType.DisplayMember = "TestTypeDescription"
        cmbType.ValueMember = "TestTypeID"
        cmbType.DataBind()

    End Sub

    Private Sub cmbType_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbType.InitializeLayout
        'Set the column to be invisible (to store ID)

        cmbType.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbType.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Test Type"
        cmbType.DisplayLayout.Bands(0).Columns(1).Width = 250
    End Sub

#End Region

End Class
