' Form that lists the attachments belonging to the foreign ID held in ApplicationVariables and
' handles Insert, Update and Delete from the explorer bar. It passes the chosen attachment to
' frmAttachmentEdit through the shared gAttachmentID, then opens that form modally. After any bar
' item, the grid is reloaded from the same foreign ID.
Imports Infragistics.Win.UltraWinGrid
Imports ValtatiaGeneric

Public Class frmAttachmentView

    Private Sub PopulateDG(ByVal intID As Integer)
        Dim ds As DataSet

        ' Lists the attachments owned by intID; column 0 is the attachment ID.
        ds = New sAttachmentDataSet
        ' Each call binds a newly filled dataset, replacing whatever the grid showed before.
        Call New sAttachmentDataAdapter().Fill(ds, intID)
        dg.DataSource = ds
        dg.DataBind()

    End Sub

    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

    End Sub

    Private Sub frmAttachmentView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Search reloads from the same shared foreign ID as Load.
        PopulateDG(ApplicationVariables.gAttachmentForiegnID)


    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        PopulateDG(ApplicationVariables.gAttachmentForiegnID)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim strKey As String

        Dim objMsgBoxResult As Object

        'frmAttachmentEdit
        Dim frm As frmAttachmentEdit
        Dim frm1 As frmAttachmentEdit
        Dim objID As Object
        strKey = e.Item.Text

        Select Case strKey

            Case "Insert"

                ' Insert sets the shared ID to 0 before the dialog opens, so no earlier selection
                ' is carried over.
                ApplicationVariables.gAttachmentID = 0
                frm = New frmAttachmentEdit
                frm.ShowDialog()

            Case "Update"


                ' With no active row, Update opens nothing, but the grid is still reloaded at the
                ' end.
                If dg.ActiveRow Is Nothing Then Exit Select
                objID = dg.ActiveRow.Cells(0).Value

                Try
                    ApplicationVariables.gAttachmentID = CType(objID, Integer)
                Catch ex As Exception
                    ' A cell value that cannot convert to Integer falls back to 0, and the edit
                    ' form still opens.
                    ApplicationVariables.gAttachmentID = 0

                End Try

                frm1 = New frmAttachmentEdit
                frm1.ShowDialog()


            Case "Delete"

                objMsgBoxResult = MsgBox("Are you sure you want to delete Attachment?", MsgBoxStyle.OkCancel, "Deleting Attachment")

                Select Case objMsgBoxResult

                    Case MsgBoxResult.Ok

                        Dim ds As New xAttachmentDataSet
                        Dim da As New xAttachmentDataAdapter

                        ' Without an active row, the delete is skipped silently after the user has
                        ' confirmed.
                        If dg.ActiveRow Is Nothing Then Exit Select
                        objID = dg.ActiveRow.Cells(0).Value

                        Try

                            ' If Fill returns no row, indexing row 0 throws, and the catch below
                            ' reports it like any other failure.
                            da.Fill(ds, objID)
                            ds.xAttachment(0).Delete()
                            da.Update(ds)

                        Catch ex As Exception
                            MsgBox("Could not delete Attachment: " & ex.Message, MsgBoxStyle.Exclamation, "Deleting Attachment")
                        End Try

                End Select

            Case Else

        End Select
        PopulateDG(ApplicationVariables.gAttachmentForiegnID)
    End Sub

End Class
