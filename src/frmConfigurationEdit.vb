''' <summary>
''' Edits one configuration entry made of a key, a value and a third text field. On load, a
''' non-empty key from ApplicationVariables.gConfigurationKey fills the three boxes from the first
''' fetched row and locks the key. Saving looks the key up again, inserts when no single row
''' matches, and otherwise asks before updating. Errors are shown and keep the form open; otherwise
''' it closes.
''' </summary>
Public Class frmConfigurationEdit
    Private Sub PopulateForm(ByVal strKey As String)
        If String.IsNullOrEmpty(strKey) Then Exit Sub
        Dim ds As New ValtatiaGeneric.xConfigurationsDataSet
        Dim da As New ValtatiaGeneric.xConfigurationsDataAdapter
        da.Fill(ds, strKey)
        ' Rows(0) needs the fill to return at least one row for the key.
        txtKey.Text = ds.Tables(0).Rows(0)(0)
        ' Locking the key keeps a loaded entry's key unchanged, so saving it finds one row and
        ' offers the update path.
        txtKey.Enabled = False
        txtValue.Text = ds.Tables(0).Rows(0)(1)
        txtPC.Text = ds.Tables(0).Rows(0)(2)
    End Sub

    Private Function ValidateData(ByVal strKey As String) As String
        Dim ds As New ValtatiaGeneric.xConfigurationsDataSet
        Dim da As New ValtatiaGeneric.xConfigurationsDataAdapter
        Try
            da.Fill(ds, strKey)
            ' Only exactly one row counts as existing; any other count returns "" and the caller
            ' inserts.
            If ds.Tables(0).Rows.Count = 1 Then  ' duplicate record
                Return ds.Tables(0).Rows(0)(0)
            Else
                Return ""
            End If

        Catch ex As Exception ' Lookup failed, pass the error to the caller
            Throw
        End Try

    End Function

    Private Sub frmConfigurationEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateForm(ApplicationVariables.gConfigurationKey)
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try
            Dim ret As Integer
            Dim errormessage As String
            ' An empty value skips both insert and update, yet the form still closes below.
            If Not String.IsNullOrEmpty(txtValue.Text) Then
                errormessage = ValidateData(txtKey.Text)
                If String.IsNullOrEmpty(errormessage) Then  ' no record exist, proceed to insert
                    If Not clsDatabaseFunctions.ConfigurationInsert(txtKey.Text, txtValue.Text, txtPC.Text) Then Throw New Exception("The database did not save the change.")
                Else
                    ret = MsgBox("Configuration Key already exist, do you want to update Configuration details?", MsgBoxStyle.OkCancel, "Configuration Details")
                    ' With OkCancel style MsgBox returns 1 for OK and 2 for Cancel; Cancel saves
                    ' nothing but still closes the form.
                    If ret = 1 Then ' Update
                        If Not clsDatabaseFunctions.ConfigurationUpdate(txtKey.Text, txtValue.Text, txtPC.Text) Then Throw New Exception("The database did not save the change.")
                    ElseIf ret = 2 Then ' cancel
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Configuration Details")
            ' Leaving here skips Me.Close, so the user can correct the input and retry.
            Exit Sub
        End Try
        Me.Close()
    End Sub
End Class
