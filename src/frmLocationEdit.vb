Public Class frmLocationEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        'Close the form
        Me.Close()
    End Sub

    Private Function ValidateData(ByVal strData As Object) As Boolean
        'Validate that the code does not already exist
        Dim dts As DataSet
        Dim rows As DataRowCollection

        dts = clsDatabaseFunctions.LocationGetDataset(CStr(strData))
        rows = dts.Tables(0).Rows
        ' True means the location is already stored, so no insert follows.
        If rows.Count >= 1 Then
            Return True
        End If
        Return False
    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        'Select the correct save procedure
        If String.IsNullOrEmpty(txtLocation.Text) Then
            MsgBox("Location is empty.", MsgBoxStyle.OkOnly, "Data Error")
            Exit Sub
        End If
        Dim blnValidate As Boolean = ValidateData(txtLocation.Text)
        If Not blnValidate Then
            clsDatabaseFunctions.LocationInsert(txtLocation.Text)
        End If
        Me.Close() 'Close the form

    End Sub
End Class
