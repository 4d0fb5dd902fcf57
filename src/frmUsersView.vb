' Shows users in a grid filtered by user name, privilege and active flag, and lets the user add,
' edit or deactivate them. On load the privilege combo is filled first, then the grid is loaded
' with no name or privilege filter and only active users. Search and every explorer-bar click
' re-query the grid through PopulateDG using the current filter controls. Insert and Update set
' gUserID before opening frmUserEdit modally.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinExplorerBar
Imports ValtatiaGeneric

Public Class frmUsersView

#Region "Populate..."
    ''' <summary>
    ''' Each call binds the grid to a new dataset, so it always shows only the latest query's rows.
    ''' </summary>
    Private Sub PopulateDG(ByVal strUserName As String, ByVal strPrivilege As String, ByVal blnIsActive As Boolean)

        Dim dsUsers As DataSet = clsDatabaseFunctions.UsersGetDataset(strUserName, strPrivilege, blnIsActive)

        dg.DataSource = dsUsers
        dg.DataBind()

    End Sub

    ''' <summary>
    ''' Columns are addressed by position, so the dataset needs at least six columns in this order.
    ''' Column 0 is hidden but is still the cell read as the user ID in ItemClick.
    ''' </summary>
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4

        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True

        dg.DisplayLayout.Bands(0).Columns(1).Width = 100
        dg.DisplayLayout.Bands(0).Columns(2).Width = 100
        dg.DisplayLayout.Bands(0).Columns(3).Width = 100
        dg.DisplayLayout.Bands(0).Columns(4).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(5).Width = 100


    End Sub
    ''' <summary>
    ''' Because DisplayMember is PrivilegeDescription, cmbPrivileges.Text, which is passed as the
    ''' search privilege, is the description text.
    ''' </summary>
    Private Sub PopulateCombo()


        Dim ds As New xPrivilegesDataSet
        Dim da As New xPrivilegesDataAdapter

        da.Fill(ds)
        cmbPrivileges.DataSource = ds
        cmbPrivileges.DisplayMember = "PrivilegeDescription"
        cmbPrivileges.DataBind()

    End Sub

    Private Sub cmbPrivileges_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbPrivileges.InitializeLayout

        cmbPrivileges.DisplayLayout.Bands(0).Columns(0).Hidden = True


        cmbPrivileges.DisplayLayout.Bands(0).Columns(1).Width = 100
        cmbPrivileges.DisplayLayout.Bands(0).Columns(2).Width = 250

    End Sub
#End Region

    ''' <summary>
    ''' chkIsActive is checked before the first query so that the initial list shows only active
    ''' users.
    ''' </summary>
    Private Sub frmUsersView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateCombo()

        chkIsActive.Checked = True
        PopulateDG("", "", chkIsActive.Checked)
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtUserName.Text, cmbPrivileges.Text, chkIsActive.Checked)
    End Sub

    ''' <summary>
    ''' Branches are chosen by the item's caption text. Every path, including an unmatched caption,
    ''' no selected row or a "No" answer, ends with the grid refresh after the outer Select.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim strItem As String
        strItem = (e.Item.Text)
        Select Case strItem
            Case "Insert"

                ' A gUserID of 0 stands for a new user.
                gUserID = 0
                Dim frm As New frmUserEdit
                frm.ShowDialog()

            Case "Update"

                Dim varUserID As Object
                If dg.ActiveRow Is Nothing Then
                    MessageBox.Show("No user is selected.", "User", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Select
                End If
                varUserID = dg.ActiveRow.Cells.Item(0).Value
                ' The cell value is converted on assignment; if the conversion fails, gUserID
                ' becomes 0, the same value Insert uses.
                Try
                    gUserID = varUserID
                Catch ex As Exception
                    gUserID = 0
                End Try

                Dim frm As New frmUserEdit
                frm.ShowDialog()

            Case "Inactive"
                Dim varMsgvbYesNo As Object
                varMsgvbYesNo = MessageBox.Show("Are you sure you want to make user inactive?", "User Status", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                ' DialogResult.Yes and MsgBoxResult.Yes share the same underlying value, so this
                ' comparison matches a Yes click.
                Select Case varMsgvbYesNo
                    Case MsgBoxResult.Yes
                        Dim varUserID As Object
                        If dg.ActiveRow Is Nothing Then
                            MessageBox.Show("No user is selected.", "User Status", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ' This exits only the inner Select, so control still reaches the
                            ' refresh.
                            Exit Select
                        End If
                        varUserID = dg.ActiveRow.Cells.Item(0).Value
                        Try
                            gUserID = varUserID
                        Catch ex As Exception
                            gUserID = 0
                        End Try
                        clsDatabaseFunctions.UsersChangeStatus(gUserID, False)

                End Select
            Case Else

        End Select

        PopulateDG(txtUserName.Text, cmbPrivileges.Text, chkIsActive.Checked)
    End Sub
End Class
