' Loads and lays out the spool form's procedure combo and weld grid, and switches explorer bar
' groups to match the selected tab. PopulatecmbProcedures binds the procedure list and picks a
' selected value. The weld grid's layout then uses cmbProcedures and cmbType as value lists.
' Double-clicking a weld row passes its ID through ApplicationVariables.gWeldID to a modal
' frmWeldEdit, reloads the weld and part grids from the shared spool and job IDs, and then clears
' gWeldID.
Imports System.Configuration.ConfigurationManager
Imports System
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class frmSpoolEdit
    Inherits System.Windows.Forms.Form

#Region "Methods - Private"
    ''' <summary>
    ''' The procedures are fetched with an empty filter string, and whatever that returns is bound
    ''' to the combo.
    ''' </summary>
    Private Sub PopulatecmbProcedures(ByVal lngID As Long)

        'Put new items in the combo box.
        Dim ds As DataSet = clsDatabaseFunctions.ProceduresGetDataset("")

        'Set the data source for the combo
        Me.cmbProcedures.DataSource = ds

        'Tell the combo what to display
        Me.cmbProcedures.DisplayMember = "ProcedureDescription"

        'Tell it what the underlying value is
        Me.cmbProcedures.ValueMember = "ProcedureID"

        'Bind the data - ultras are different from standard VS.NET databound controls.
        Me.cmbProcedures.DataBind()

        ' A zero or negative ID means no procedure has been chosen, so the combo falls back to
        ' ProcedureID 1. For example, PopulatecmbProcedures(0) selects 1 and
        ' PopulatecmbProcedures(7) selects 7.
        If lngID > 0 Then
            Me.cmbProcedures.Value = lngID
        Else
            Me.cmbProcedures.Value = 1
        End If

    End Sub

    ''' <summary>
    ''' Columns are picked by index, so changing the column order of the procedures dataset changes
    ''' which column is hidden and which one is captioned.
    ''' </summary>
    Private Sub cmbProcedures_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbProcedures.InitializeLayout
        'hide unwanted columns 
        Me.cmbProcedures.DisplayLayout.Bands(0).Columns(0).Hidden = True

        Me.cmbProcedures.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Procedures"

        'Set the column width
        Me.cmbProcedures.DisplayLayout.Bands(0).Columns(1).Width = 250

    End Sub

    ''' <summary>
    ''' Reassigning DataSource rebinds the grid, and the double-click handler relies on this to
    ''' refresh it after an edit.
    ''' </summary>
    Private Sub PopulatedgWelds(ByVal lngSpoolID As Long)

        Dim ds As DataSet = clsDatabaseFunctions.WeldsGetDataset(lngSpoolID, True)

        'Set the data source for the grid
        Me.dgWelds.DataSource = ds

    End Sub

    Private Sub dgWelds_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles dgWelds.DoubleClickRow
        Dim frmMyForm As Form
        Dim lngID As Long

        ' Instantiates the form
        lngID = e.Row.Cells("WeldID").Value
        ' The weld ID reaches frmWeldEdit only through this shared variable, so it must be set
        ' before the dialog is created and shown.
        ApplicationVariables.gWeldID = lngID
        frmMyForm = New frmWeldEdit
        ' Displays the form
        frmMyForm.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' explicitly.
        frmMyForm.Dispose()

        ' The grids are reloaded from the shared spool and job IDs rather than from the clicked
        ' row, so those IDs must still hold this spool's values.
        PopulatedgWelds(ApplicationVariables.gSpoolID)
        PopulatedgParts(ApplicationVariables.gJobID, ApplicationVariables.gSpoolID)

        ' Clearing gWeldID to 0 means it holds a weld ID only while frmWeldEdit is open.
        ApplicationVariables.gWeldID = 0
    End Sub

    Private Sub dgWelds_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgWelds.InitializeLayout
        Me.dgWelds.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched

        'hide unwanted columns
        Me.dgWelds.DisplayLayout.Bands(0).Columns("WeldID").Hidden = True

        Me.dgWelds.DisplayLayout.Bands(0).Columns("WeldNumber").Header.Caption = "Weld Number"
        Me.dgWelds.DisplayLayout.Bands(0).Columns("WeldDate").Header.Caption = "Date"
        Me.dgWelds.DisplayLayout.Bands(0).Columns("WeldPart1ID").Hidden = True

        Me.dgWelds.DisplayLayout.Bands(0).Columns("WeldPart1Description").Header.Caption = "Part 1"
        Me.dgWelds.DisplayLayout.Bands(0).Columns("WeldPart2ID").Hidden = True

        Me.dgWelds.DisplayLayout.Bands(0).Columns("WeldPart2Description").Header.Caption = "Part 2"
        Me.dgWelds.DisplayLayout.Bands(0).Columns("WeldProcedureID").Header.Caption = "WPS"

        ' With the combo as the value list, each stored WeldProcedureID is shown as its
        ' ProcedureDescription, so cmbProcedures must already be bound for the names to appear.
        Me.dgWelds.DisplayLayout.Bands(0).Columns("WeldProcedureID").ValueList = Me.cmbProcedures


        Me.dgWelds.DisplayLayout.Bands(0).Columns("WeldTypeID").Header.Caption = "Weld Type"

        ' cmbType maps each WeldTypeID to a display value in the same way.
        Me.dgWelds.DisplayLayout.Bands(0).Columns("WeldTypeID").ValueList = Me.cmbType

        Me.dgWelds.DisplayLayout.Bands(0).Columns("SpoolID").Hidden = True
        Me.dgWelds.DisplayLayout.Bands(0).Columns("WeldOrder").Hidden = True
        Me.dgWelds.DisplayLayout.Bands(0).Columns("WeldIsActive").Hidden = True
    End Sub

#End Region

    ''' <summary>
    ''' Tabs are matched by their caption text, so renaming a tab breaks the match, and a tab with
    ''' any other caption leaves the group visibility unchanged.
    ''' </summary>
    Private Sub tbTabs_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles tbTabs.SelectedTabChanged
        Dim strName As String = e.Tab.Text

        If strName = "Details" Then
            Me.UltraExplorerBar1.Groups("Spool").Visible = True
            Me.UltraExplorerBar1.Groups("Welds").Visible = False
            Me.UltraExplorerBar1.Groups("Parts").Visible = False
        ElseIf strName = "Parts" Then
            Me.UltraExplorerBar1.Groups("Spool").Visible = False
            Me.UltraExplorerBar1.Groups("Welds").Visible = False
            Me.UltraExplorerBar1.Groups("Parts").Visible = True
        ElseIf strName = "Welds" Then
            Me.UltraExplorerBar1.Groups("Spool").Visible = False
            Me.UltraExplorerBar1.Groups("Welds").Visible = True
            Me.UltraExplorerBar1.Groups("Parts").Visible = False
        End If

    End Sub

End Class
