''' <summary>
''' Edits or adds one address type, with the shared ApplicationVariables.gAddressTypeID choosing the
''' mode. On load, an ID above zero fills the text box from that record, and saving updates that
''' record; with zero, saving inserts a new one. Both closing buttons reset the ID to zero
''' afterwards.
''' </summary>
Public Class frmAddressTypeEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ApplicationVariables.gAddressTypeID = 0
        Me.Close()
    End Sub

    Private Function ValidateData(ByVal strData As String) As Boolean
        Try
            Dim ds As DataSet
            ds = clsDatabaseFunctions.AddressTypeGetDataset(strData, True)
            ' A query that returns at least one row gives True, and zero rows or any exception
            ' gives False.
            If ds.Tables(0).Rows.Count < 1 Then
                Return False
            Else
                Return True
            End If
        Catch exx As Exception
            Return False
        End Try
    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        ' Text of only spaces passes this check.
        If String.IsNullOrEmpty(txtAddressType.Text) Then
            MsgBox("Address type is empty.", MsgBoxStyle.OkOnly, "Data Error")
            Exit Sub
        End If
        If ApplicationVariables.gAddressTypeID > 0 Then
            clsDatabaseFunctions.AddressTypeUpdate(ApplicationVariables.gAddressTypeID, txtAddressType.Text)
        Else
            clsDatabaseFunctions.AddressTypeInsert(txtAddressType.Text, True)
        End If
        ' Leaves the next opening of the form in add mode.
        ApplicationVariables.gAddressTypeID = 0
        Me.Close()
    End Sub

    Private Sub frmAddressTypeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If ApplicationVariables.gAddressTypeID > 0 Then
            Dim ds As ValtatiaGeneric.xAddressTypesDataSet = New ValtatiaGeneric.xAddressTypesDataSet
            Dim da As ValtatiaGeneric.xAddressTypesDataAdapter = New ValtatiaGeneric.xAddressTypesDataAdapter
            da.Fill(ds, CLng(ApplicationVariables.gAddressTypeID))
            ' Item(1) is the second column of the first returned row.
            txtAddressType.Text = CType(ds.Tables(0).Rows(0).Item(1), String)
        End If
    End Sub
End Class
