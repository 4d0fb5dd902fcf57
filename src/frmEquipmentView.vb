' Lists equipment records in a grid filtered by the code and description boxes, and opens
' frmEquipmentEdit to add or change one. The record to edit passes through the global
' gEquipmentID, which must be set before the modal dialog opens: zero for a new record, otherwise
' the value in the grid's first column. The grid is reloaded with the current filter text on load,
' on search, and after each dialog closes.
Imports Infragistics.Win.UltraWinGrid
Public Class frmEquipmentView

#Region "Functions"
    ''' <summary>
    ''' Replaces the grid's data source with a fresh dataset on each call, so rows changed in the
    ''' dialog appear afterwards.
    ''' </summary>
    Private Sub PopulateDG(ByVal strCode As String, ByVal strDescription As String)
        Dim ds As DataSet
        ds = clsDatabaseFunctions.EquipmentGetDataset(strCode, strDescription, True)
        dg.DataSource = ds
        dg.DataBind()
    End Sub
#End Region

#Region "Events"

    Private Sub dg_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dg.DoubleClick
        Try
            Dim _equipmentid As Integer
            Dim frm As Form
            ' Column 0 holds the ID. It is hidden in dg_InitializeLayout but can still be read
            ' here.
            _equipmentid = CInt(dg.ActiveRow.Cells(0).Value)
            'Set Global to SelectedID
            gEquipmentID = _equipmentid
            'Display Update Form
            frm = New frmEquipmentEdit
            frm.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
            frm.Dispose()
            'Refresh grid after
            PopulateDG(txtCode.Text, txtDescription.Text)
        Catch ex As Exception
            ' A double-click with no active row throws on ActiveRow and is ignored silently.
            ' Errors are shown only when a row was selected.
            If dg.ActiveRow IsNot Nothing Then
                MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        'Hide Columns
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
        'Column Captions and width
        dg.DisplayLayout.Bands(0).Columns(1).Width = 200
        dg.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Code"
        dg.DisplayLayout.Bands(0).Columns(2).Width = 350
        dg.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Description"
        dg.DisplayLayout.Bands(0).Columns(3).Width = 100
        dg.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Rate"
        ' Format "c" shows the rate as currency in the current culture, for example 12.5 as $12.50
        ' under en-US.
        dg.DisplayLayout.Bands(0).Columns(3).Format = "c"
        dg.DisplayLayout.Bands(0).Columns(3).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        'Hide Columns
        dg.DisplayLayout.Bands(0).Columns(4).Hidden = True
    End Sub
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtCode.Text, txtDescription.Text)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        'Set Global to blank to ensure a new record is inserted
        gEquipmentID = 0
        Dim _equipmentid As Object
        ' Any item other than Update, including Insert, opens the dialog with gEquipmentID still
        ' zero.
        Select Case e.Item.Text
            Case "Insert"
            Case "Update"
                ' If no row is active, gEquipmentID is set to 0 and Update opens no form.
                Try
                    _equipmentid = dg.ActiveRow.Cells(0).Value
                    gEquipmentID = CLng(_equipmentid)
                Catch ex As Exception
                    gEquipmentID = 0
                    Exit Sub
                End Try

        End Select
        Dim frmNew As Form
        frmNew = New frmEquipmentEdit
        frmNew.ShowDialog()
        frmNew.Dispose()
        'Refresh grid after
        PopulateDG(txtCode.Text, txtDescription.Text)
    End Sub

    Private Sub frmEquipmentView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateDG(txtCode.Text, txtDescription.Text)
    End Sub
#End Region


End Class
