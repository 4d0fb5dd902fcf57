' Lets the user enter a postcode, adds it to the database when a lookup finds no matching row, and
' then stores the first column of the matching row in the shared gPostcodeID before closing.
Imports SteelManufacturingSystemBusinessFramework

Public Class frmPostcodeEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Closing without saving leaves gPostcodeID unchanged.
        Me.Close()
    End Sub

    Private Function ValidateData(ByVal strData) As Boolean
        Dim objPostcodeData As DataSet = clsDatabaseFunctions.PostcodeGetDataset(strData)

        ' This checks only whether the postcode already exists, not its format.
        If objPostcodeData.Tables(0).Rows.Count >= 1 Then
            Return True
        Else : Return False
        End If

    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        If String.IsNullOrEmpty(txtPostcode.Text) Then
            MsgBox("Postcode is empty.", , "Data Error")
        Else
            If Not ValidateData(txtPostcode.Text) Then
                clsDatabaseFunctions.PostcodeInsert(txtPostcode.Text)
            End If

            ' The postcode is queried again after a possible insert, so the ID always comes from
            ' the stored row.
            Dim objPostcodeData As DataSet = clsDatabaseFunctions.PostcodeGetDataset(txtPostcode.Text)
            gPostcodeID = objPostcodeData.Tables(0).Rows(0).Item(0)

            Me.Close()
        End If

    End Sub
End Class
