' Lets the user pick suppliers from a grid and hands their company IDs back through a shared
' global. On load, and on each search, the grid is refilled with supplier companies whose name
' matches the typed text. The layout handler hides the detail columns and adds an unbound Select
' checkbox column. Ticking or unticking a box updates strIDs, which holds the chosen CompanyIDs.
' Choosing Select copies that string to gsCompanyIDs before closing, while Exit closes without
' copying.
Imports WinGeneratorInfragistics.Renlatix.DataAccessLayer

Public Class frmSuppliersSelect
    ''' <summary>
    ''' Chosen CompanyIDs joined by "::", with no leading or trailing separator. An empty string
    ''' means nothing is selected. It is not cleared when the grid is refilled, so picks made before
    ''' a search are kept.
    ''' </summary>
    Dim strIDs As String = ""

    Private Sub PopulateDG(ByVal strName As String)
        Dim ds As DataSet
        ds = clsDatabaseFunctions.CompanyGetDataset("", strName, "Supplier", True, True)
        dg.DataSource = ds
        dg.DataBind()
    End Sub

    Private Sub dg_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles dg.CellChange
        If e.Cell.Column.Key <> "CheckBoxColumn" Then Exit Sub
        ' The cell text gives the new tick state. On untick, the ID is removed from the list and
        ' the list is rejoined, so "12::7::30" with 7 unticked becomes "12::30".
        If Not CBool(e.Cell.Text) Then
            Dim lstIDs As New List(Of String)(strIDs.Split(New String() {"::"}, StringSplitOptions.RemoveEmptyEntries))
            lstIDs.Remove(CStr(e.Cell.Row.Cells("CompanyID").Value))
            strIDs = String.Join("::", lstIDs.ToArray())
            Exit Sub
        End If
        If String.IsNullOrEmpty(strIDs) Then
            strIDs = e.Cell.Row.Cells("CompanyID").Value
        Else
            ' Wrapping both sides in "::" forces a whole-ID match. With "12::30", ticking 3
            ' searches for "::3::" in "::12::30::" and finds nothing, so 3 is appended instead of
            ' matching inside 30.
            If InStr("::" & strIDs & "::", "::" & e.Cell.Row.Cells("CompanyID").Value & "::") = 0 Then
                strIDs &= "::" & e.Cell.Row.Cells("CompanyID").Value
            End If
        End If
    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded3
        dg.DisplayLayout.Bands(0).Columns("CompanyID").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("CompanyCode").Width = 150
        dg.DisplayLayout.Bands(0).Columns("CompanyCode").Header.Caption = "Company Code"
        dg.DisplayLayout.Bands(0).Columns("CompanyCode").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns("CompanyName").Width = 300
        dg.DisplayLayout.Bands(0).Columns("CompanyName").Header.Caption = "Company Name"
        dg.DisplayLayout.Bands(0).Columns("CompanyName").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        dg.DisplayLayout.Bands(0).Columns("CompanyABN").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("CompanyDate").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("CompanyIsActive").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("CompanyNote").Header.Caption = "Note"
        dg.DisplayLayout.Bands(0).Columns("CompanyNote").Width = 350
        dg.DisplayLayout.Bands(0).Columns("CompanyNote").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        dg.DisplayLayout.Bands(0).Columns("CompanyTypeName").Header.Caption = "Type"

        dg.DisplayLayout.Bands(0).Columns("CompanyWebsite").Hidden = True
        ' Any error from adding the checkbox column is swallowed, so the rest of the layout still
        ' applies.
        Try
            dg.DisplayLayout.Bands(0).Columns.Add("CheckBoxColumn", "Select")
            dg.DisplayLayout.Bands(0).Columns("CheckBoxColumn").DataType = GetType(Boolean)
            dg.DisplayLayout.Bands(0).Columns("CheckBoxColumn").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
        Catch ex As Exception
        End Try
    End Sub

    Private Sub frmSuppliersSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        PopulateDG("")
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtDescription.Text)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Select Case e.Item.Text
            Case "Select"
                ' This is the only path that publishes the selection.
                gsCompanyIDs = strIDs
                Me.Close()
            Case "Exit"
                Me.Close()
        End Select
    End Sub
End Class
