Public Class frmAttachmentEdit
    ' The owner of the attachment being edited, read when the form loads.
    Dim intForeignID As Integer

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim dlg As New OpenFileDialog
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtFileName.Text = dlg.FileName
        End If
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        If String.IsNullOrEmpty(txtFileName.Text) Then
            MsgBox("Attachment file is empty.", MsgBoxStyle.OkOnly, "Data Error")
            Exit Sub
        End If

        ' A gAttachmentID of 0 is a new attachment of gAttachmentForiegnID; any other value updates that
        ' attachment and keeps its owner.
        If ApplicationVariables.gAttachmentID = 0 Then
            clsDatabaseFunctions.AttachmentInsert(txtFileName.Text, CInt(cmbType.Value), ApplicationVariables.gAttachmentForiegnID)
        Else
            clsDatabaseFunctions.AttachmentUpdate(ApplicationVariables.gAttachmentID, txtFileName.Text, CInt(cmbType.Value), intForeignID)
        End If

        Me.Close()
    End Sub

    Private Sub frmAttachmentEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmbType.DataSource = clsDatabaseFunctions.AttachmentTypeGetDataset("", True)
        cmbType.DisplayMember = "AttachmentTypeDescription"
        cmbType.ValueMember = "AttachmentTypeID"
        cmbType.DataBind()

        ' Fields are read by position: column 1 holds the owner, 3 the file name, 4 the type ID.
        If ApplicationVariables.gAttachmentID > 0 Then
            Dim ds As DataSet = clsDatabaseFunctions.AttachmentGetDataset(ApplicationVariables.gAttachmentID)
            intForeignID = ds.Tables(0).Rows(0)(1)
            txtFileName.Text = ds.Tables(0).Rows(0)(3)
            cmbType.Value = ds.Tables(0).Rows(0)(4)
        End If
    End Sub

    Private Sub cmbType_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbType.InitializeLayout
        Me.cmbType.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cmbType.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Attachment Type"
    End Sub

End Class
