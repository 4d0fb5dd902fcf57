' Form that saves a suburb name, inserting it when the check returns False, then stores its first
' looked-up column in gSuburbID.
Imports System.Data
Imports System.Data.OleDb
Public Class frmSuburbEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Function ValidateData(ByVal strData As String) As Boolean
        Try
            Return clsDatabaseFunctions.SuburbCheck(strData)
        Catch ex As Exception
            ' Any exception counts as False, so saving then attempts an insert.
            Return False
        End Try
    End Function

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        If String.IsNullOrEmpty(txtSuburb.Text) Then
            MsgBox("Suburb is empty.", MsgBoxStyle.OkOnly, "Data Error")
        Else
            If Not ValidateData(txtSuburb.Text) Then clsDatabaseFunctions.SuburbInsert(txtSuburb.Text)
            Dim myDataset As DataSet = clsDatabaseFunctions.SuburbGetDataset(txtSuburb.Text)
            ' Reads column zero of the first returned row, so the lookup must yield at least one
            ' row.
            gSuburbID = CType(myDataset.Tables(0).Rows(0).Item(0), Integer)
            Me.Close()
        End If
    End Sub
End Class
