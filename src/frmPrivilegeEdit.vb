' Edits the privilege record named by the shared gPrivilegeID, where zero means a new record. On
' load, a positive ID fills both text boxes from that record. On save, both fields are checked,
' then the record is inserted or updated. The form closes only when the database call reports
' success. Otherwise the error is shown and the form stays open with the user's input.
Imports ValtatiaGeneric
Imports SteelManufacturingSystemBusinessFramework

Public Class frmPrivilegeEdit

    Private Sub PopulateForm(ByVal intID As Integer)
        Dim ds As New xPrivilegesDataSet
        Dim PrivilegeAdapter As New xPrivilegesDataAdapter

        ' An ID of zero or below skips the lookup, so a new record starts with blank boxes.
        If intID > 0 Then
            PrivilegeAdapter.Fill(ds, intID)
            txtPrivilegeLevel.Text = ds.Tables(0).Rows(0).Item(1)
            txtPrivilegeDescription.Text = ds.Tables(0).Rows(0).Item(2)
        End If
    End Sub

    Private Sub frmPrivilegeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateForm(gPrivilegeID)
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        ' Every check runs before this flag is tested. For example, an empty level and an empty
        ' description give two message boxes from one click.
        Dim blnErrorFlag As Integer = 0

        Try
            If String.IsNullOrEmpty(txtPrivilegeLevel.Text) Then
                MsgBox("Privilege Level can not be empty", , "Invalid Data")
                blnErrorFlag = -1
            ElseIf Not IsNumeric(txtPrivilegeLevel.Text) Then
                MsgBox("Privilege Level has to be a number", , "Invalid Data")
                blnErrorFlag = -1
            End If

            If String.IsNullOrEmpty(txtPrivilegeDescription.Text) Then
                MsgBox("Privilege Description can not be empty", , "Invalid Data")
                blnErrorFlag = -1
            End If

            If blnErrorFlag = 0 Then
                If gPrivilegeID = 0 Then
                    ' A false result is turned into an exception, so the Catch block shows it and
                    ' Me.Close is skipped.
                    If Not clsDatabaseFunctions.PrivilegeInsert(txtPrivilegeLevel.Text, txtPrivilegeDescription.Text) Then Throw New Exception("The database did not save the change.")
                Else
                    If Not clsDatabaseFunctions.PrivilegeUpdate(gPrivilegeID, txtPrivilegeLevel.Text, txtPrivilegeDescription.Text) Then Throw New Exception("The database did not save the change.")
                End If
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, , "Error")
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
