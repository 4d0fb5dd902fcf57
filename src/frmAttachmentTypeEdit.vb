''' <summary>
''' Lets the user add or rename an attachment type, using the global attachment-type ID as shared
''' state. On load, a nonzero ID fills the name box from the database. On save, a blank name is
''' rejected, then the name is inserted or updated before the form closes.
''' </summary>
Public Class frmAttachmentTypeEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub PopulateForm(ByVal intID As Integer)

        ' Zero marks a new attachment type, so the name box stays blank.
        If intID = 0 Then
            Exit Sub
        End If

        Dim ds As New ValtatiaGeneric.xAttachmentTypeDataSet
        Dim da As New ValtatiaGeneric.xAttachmentTypeDataAdapter

        da.Fill(ds, intID)

        ' Takes the second column of the first returned row, so at least one row must match the
        ' ID.
        Me.txtName.Text = CStr(ds.Tables(0).Rows(0).Item(1))


    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click


        Dim blnMissing As Boolean
        blnMissing = String.IsNullOrEmpty(txtName.Text) Or String.IsNullOrEmpty(txtName.Text)

        If blnMissing = True Then

            MsgBox("Attachment Type is empty.", MsgBoxStyle.OkOnly, "Data Error")
            Exit Sub

        End If

        ' The same global ID read at load decides the action: zero inserts a new type, any other
        ' value updates that record.
        If ApplicationVariables.gAttachmentTypeID = 0 Then
            clsDatabaseFunctions.AttachmentTypeInsert(Me.txtName.Text)
        Else
            clsDatabaseFunctions.AttachmentTypeUpdate(ApplicationVariables.gAttachmentTypeID, Me.txtName.Text)
        End If

        Me.Close()

    End Sub

    Private Sub frmAttachmentTypeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateForm(ApplicationVariables.gAttachmentTypeID)
    End Sub
End Class
