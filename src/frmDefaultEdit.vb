''' <summary>
''' Edits one key/value default, with gDefaultID choosing the mode: 0 adds a new default, and a
''' positive ID loads that row on Load and updates it on save. Both fields are checked before any
''' database call. A false return from insert or update becomes an exception, so one handler reports
''' every save failure and the form stays open.
''' </summary>
Public Class frmDefaultEdit

    Private Sub btnSaveExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveExit.Click

        ' Stays 0 unless a check fails; both checks always run, so an empty key and an empty value
        ' each show their own message.
        Dim vError As Integer = 0
        Try
            If String.IsNullOrEmpty(Me.txtKey.Text) Then
                MsgBox("Default Key can not be empty", MsgBoxStyle.OkOnly, "Invalid Data")
                vError = -1
            Else

            End If
            If String.IsNullOrEmpty(Me.txtValue.Text) Then
                MsgBox("Default Value can not be empty", MsgBoxStyle.OkOnly, "Invalid Data")
                vError = -1
            End If

            If vError = 0 Then
                If gDefaultID = 0 Then
                    If Not clsDatabaseFunctions.DefaultInsert(txtKey.Text, txtValue.Text) Then Throw New Exception("The database did not save the change.")
                Else
                    If Not clsDatabaseFunctions.DefaultUpdate(gDefaultID, txtKey.Text, txtValue.Text) Then Throw New Exception("The database did not save the change.")
                End If
                ' Reached only after a successful save, so on a failure the form stays open with
                ' the user's input.
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox("Default could not be saved: " & ex.Message, MsgBoxStyle.OkOnly, "Save Error")
        End Try

    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub frmDefaultEdit_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load


        Dim dsTest As New ValtatiaGeneric.xDefaultsDataSet
        Dim daTest As New ValtatiaGeneric.xDefaultsDataAdapter
        If gDefaultID > 0 Then

            daTest.Fill(dsTest, CLng(gDefaultID))
            ' Fields are filled only when exactly one row matches; item 1 is the key and item 2
            ' the value.
            If dsTest.Tables(0).Rows.Count() = 1 Then
                Me.txtKey.Text = CType(dsTest.Tables(0).Rows(0).Item(1), String)
                Me.txtValue.Text = CType(dsTest.Tables(0).Rows(0).Item(2), String)
                ' The key is locked when editing an existing default, so an update changes only
                ' its value.
                Me.txtKey.Enabled = False
            End If
        End If

    End Sub
End Class
