''' <summary>
''' Lets the user add a country and hands the country's ID back through gCountryID. Saving rejects
''' an empty name and inserts the code and name only when no country with that name exists. It then
''' re-reads the row by code and name, takes its first column as the ID, and closes; Exit closes
''' without setting gCountryID.
''' </summary>
Public Class frmCountryEdit

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' True when a country with this name already exists; a lookup error is passed on to the caller.
    ''' </summary>
    Private Function ValidateData(ByVal strData As String) As Boolean
        Try
            ' An empty code is passed, so the match is made on the name alone.
            Dim ds As Data.DataSet = clsDatabaseFunctions.CountryGetDataset("", strData)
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

        If String.IsNullOrEmpty(Me.txtCountry.Text) Then
            MsgBox("Country is empty.", MsgBoxStyle.OkOnly, "Data Error")
            Exit Sub
        End If

        Try
            If ValidateData(Me.txtCountry.Text) = False Then
                clsDatabaseFunctions.CountryInsert(Me.txtCode.Text, Me.txtCountry.Text)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Data Error")
            Exit Sub
        End Try
        Dim ds As Data.DataSet
        ' The row is read back by both code and name, whether it was just inserted or already
        ' existed.
        ds = clsDatabaseFunctions.CountryGetDataset(Me.txtCode.Text, Me.txtCountry.Text)
        gCountryID = CType(ds.Tables(0).Rows(0).Item(0), Integer)
        Me.Close()

    End Sub

End Class
