''' <summary>
''' Shows attachment types in a grid and lets the user search, insert, update or delete them from an
''' explorer bar. Loading and searching both go through PopulateDG, which binds the dataset returned
''' for the given description. Insert and Update pass the chosen ID to the edit form through the
''' shared ApplicationVariables.gAttachmentTypeID, with 0 for a new entry, and then open that form
''' modally. Delete calls AttachmentTypeUpdateStatus with False for the active row's ID. After each
''' explorer-bar click, the grid reloads using the current search text.
''' </summary>
Public Class frmAttachmentTypeView

#Region "Members"

#End Region

#Region "Methods"
    ''' <summary>
    ''' Called with an empty string on load and with the search box text otherwise; the True flag is
    ''' always passed through unchanged.
    ''' </summary>
    Private Sub PopulateDG(ByVal strTypeDescription As String)
        Dim setResults As DataSet

        setResults = clsDatabaseFunctions.AttachmentTypeGetDataset(strTypeDescription, True)
        dg.DataSource = setResults
        dg.DataBind()
    End Sub
#End Region

#Region "Event Handlers"
    Private Sub dg_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.UseControlStyle

        'Hide Primary Key
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True
    End Sub

    Private Sub frmAttachmentTypeView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateDG("")
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtType.Text)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim objAttachmentTypeID As Object
        Dim frmAttachmentTypeEdit As frmAttachmentTypeEdit
        Dim btnConfirm As Object
        Dim result As Object

        Select Case e.Item.Text
            Case "Insert"
                ApplicationVariables.gAttachmentTypeID = 0
                frmAttachmentTypeEdit = New frmAttachmentTypeEdit
                ' The dialog is modal, so the grid refresh at the end runs only after the edit
                ' form closes.
                frmAttachmentTypeEdit.ShowDialog()

            Case "Update"
                Try
                    ' With no active row this throws, and the edit form is then not opened.
                    objAttachmentTypeID = dg.ActiveRow.Cells(0).Value
                    ApplicationVariables.gAttachmentTypeID = CInt(objAttachmentTypeID)
                Catch ex As Exception
                    ' Clears the shared ID so an earlier selection is not left behind.
                    ApplicationVariables.gAttachmentTypeID = 0
                    MsgBox("Please select an Attachment Type to update.", MsgBoxStyle.Exclamation, "Updating Attachment Type")
                    Exit Sub
                End Try
                frmAttachmentTypeEdit = New frmAttachmentTypeEdit
                frmAttachmentTypeEdit.ShowDialog()
            Case "Delete"
                btnConfirm = MsgBox("Are you sure you want to delete Attachment Type?", MsgBoxStyle.OkCancel, "Deleting Attachment Type")
                result = btnConfirm

                ' The confirmation appears even when no row is active, and in that case nothing is
                ' changed.
                If result = MsgBoxResult.Ok AndAlso dg.ActiveRow IsNot Nothing Then
                    objAttachmentTypeID = dg.ActiveRow.Cells(0).Value
                    Try
                        ' A False return is turned into an exception, so a refused change and a
                        ' failed call show the same message.
                        If Not clsDatabaseFunctions.AttachmentTypeUpdateStatus(CInt(objAttachmentTypeID), False) Then Throw New Exception("The database did not accept the change.")
                    Catch ex As Exception
                        MsgBox("Attachment Type could not be deleted: " & ex.Message, MsgBoxStyle.Critical, "Deleting Attachment Type")
                    End Try

                End If
            Case Else
        End Select

        ' Runs after every item, including unmatched ones and failed deletes, but not after the
        ' Update case exits early.
        PopulateDG(txtType.Text)

    End Sub
#End Region

End Class
