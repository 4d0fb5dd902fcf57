Public Class frmConstructionCodeEdit

    ''' <summary>
    ''' True only if the code already has a row; any lookup error is passed on to the caller
    ''' rather than reported as a missing code.
    ''' </summary>
    Private Function ValidateData(ByVal strData As String) As Boolean
        Try
            Dim ds As DataSet = clsDatabaseFunctions.ConstructionCodeGetDataset(strData)
            If ds.Tables(0).Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    Private Sub btnSaveExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveExit.Click
        If String.IsNullOrEmpty(txtValue.Text) Then
            MsgBox("Code is empty.", MsgBoxStyle.OkOnly, "Data Error")
            Exit Sub
        End If

        Try
            If Me.ValidateData(txtValue.Text) = False Then
                clsDatabaseFunctions.ConstructionCodeInsert(txtValue.Text)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Data Error")
            Exit Sub
        End Try

        'get construction code and assign to gConstructionCodeID variable
        Dim ds As DataSet
        ds = clsDatabaseFunctions.ConstructionCodeGetDataset(txtValue.Text)
        ' The first column of the first row is the ID; an empty result throws here.
        ApplicationVariables.gConstructionCodeID = CLng(ds.Tables(0).Rows(0).Item(0))

        'close form
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
