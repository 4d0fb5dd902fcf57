''' <summary>
''' Saves the state name typed in txtState, inserting it only when a lookup finds no matching row.
''' It then reads back the first column of that row into ApplicationVariables.gStateID for the
''' caller and closes.
''' </summary>
Public Class frmStateEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Function ValidateData(ByVal strData As Object) As Boolean
        Dim ds As DataSet

        ds = clsDatabaseFunctions.StateGetDataset(strData)

        ' One or more matching rows counts as existing.
        If ds.Tables(0).Rows.Count >= 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Dim ds As DataSet
        If String.IsNullOrEmpty(txtState.Text) Then
            MsgBox("State is empty.", MsgBoxStyle.OkOnly, "Data Error")
        Else
            If Not ValidateData(txtState.Text) Then
                clsDatabaseFunctions.StateInsert(txtState.Text)
            End If

            ' The lookup is repeated after a possible insert so the new row's value can be read.
            ds = clsDatabaseFunctions.StateGetDataset(Me.txtState.Text)
            ApplicationVariables.gStateID = ds.Tables(0).Rows(0).Item(0)
            Me.Close()
        End If
    End Sub


End Class
