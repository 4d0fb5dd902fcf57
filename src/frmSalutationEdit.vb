''' <summary>
''' Edits one salutation whose ID is read from ApplicationVariables.gSalutationID, where 0 means a
''' new entry and any other value an existing one. Load fills the text box for positive IDs. Save
''' trims the text, rejects blank input, then inserts or updates through clsDatabaseFunctions and
''' closes the form.
''' </summary>
Public Class frmSalutationEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns True when SalutationGetDataset gives at least one row in its first table for the
    ''' given text.
    ''' </summary>
    Private Function ValidateData(ByVal strData) As Boolean
        Dim myDataset As DataSet
        myDataset = clsDatabaseFunctions.SalutationGetDataset(strData)

        If myDataset.Tables(0).Rows.Count >= 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        'Lets validate the data
        If String.IsNullOrEmpty(txtSalutation.Text.Trim) Then
            ' Empty text, or text made only of spaces, is rejected here.
            MsgBox("Salutation is empty.", , "Data Error")
        Else
            If ApplicationVariables.gSalutationID = 0 Then  'New Salutation
                clsDatabaseFunctions.SalutationInsert(txtSalutation.Text.Trim)
            Else    'Update Salutation
                clsDatabaseFunctions.SalutationUpdate(ApplicationVariables.gSalutationID, txtSalutation.Text.Trim)
            End If
            Me.Close()
        End If
    End Sub

    Private Sub frmSalutationEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateForm(ApplicationVariables.gSalutationID)
    End Sub

    Private Sub PopulateForm(ByVal intID As Integer)
        Dim dsData As New ValtatiaGeneric.xSalutationDataSet
        Dim daData As New ValtatiaGeneric.xSalutationDataAdapter
        ' With ID 0 nothing is loaded, so the box stays empty for a new entry.
        If intID > 0 Then
            daData.Fill(dsData, intID)
            ' Reads the second column of the first row. If the fill returns no rows, indexing row
            ' 0 throws.
            txtSalutation.Text = dsData.Tables(0).Rows.Item(0).Item(1)
        End If
    End Sub
End Class
