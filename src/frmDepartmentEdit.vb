Public Class frmDepartmentEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub PopulateForm(ByVal intID As Integer)
        ' An id of 0 means a new department; the fields stay blank.
        If intID = 0 Then
            Exit Sub
        End If

        Dim MyDS As New ValtatiaGeneric.xDepartmentDataSet
        Dim MyDA As New ValtatiaGeneric.xDepartmentDataAdapter

        MyDA.Fill(MyDS, intID)

        ' Column 1 is the code, column 2 the name; a row must exist for this id.
        txtDepartmentCode.Text = MyDS.Tables(0).Rows(0)(1)
        txtDepartmentName.Text = MyDS.Tables(0).Rows(0)(2)

    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Dim ds As DataSet

        If String.IsNullOrEmpty(txtDepartmentCode.Text) Or String.IsNullOrEmpty(txtDepartmentName.Text) Then
            MsgBox("Department is empty.", MsgBoxStyle.OkOnly, "Data Error")
            Exit Sub
        End If

        'do a department get to see if there is a department id.
        ds = clsDatabaseFunctions.DepartmentGetDataset(txtDepartmentCode.Text, "", True)

        ' An opened department keeps its id, so a changed code renames it. A new one is looked up
        ' by code only, so an existing code is updated, not inserted again.
        If gDepartmentID = 0 AndAlso ds.Tables(0).Rows.Count >= 1 Then
            gDepartmentID = ds.Tables(0).Rows(0)(0)
        End If

        If gDepartmentID = 0 Then
            'record doesnt exist
            clsDatabaseFunctions.DepartmentInsert(txtDepartmentCode.Text, txtDepartmentName.Text, True)
        Else
            clsDatabaseFunctions.DepartmentUpdate(gDepartmentID, txtDepartmentCode.Text, txtDepartmentName.Text)
        End If

        ds.Clear()
        ds = clsDatabaseFunctions.DepartmentGetDataset(txtDepartmentCode.Text, txtDepartmentName.Text, True)
        ' Re-read to get the id of a newly inserted department; at least one row must come back.
        gDepartmentID = ds.Tables(0).Rows(0)(0)

        Me.Close()
    End Sub

    Private Sub frmDepartmentEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateForm(gDepartmentID)
    End Sub
End Class
