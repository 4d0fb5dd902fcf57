''' <summary>
''' Edits one process's description. Load fills the text box from the row of
''' ApplicationVariables.gProcessID when it is above zero. Save &amp; Exit refuses an empty
''' description, then inserts or updates through clsDatabaseFunctions and closes. The caller sets
''' gProcessID before showing the form.
''' </summary>
Public Class frmProcessesEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        ' IsNullOrEmpty lets a description of only spaces through.
        If String.IsNullOrEmpty(txtDescription.Text) Then
            MsgBox("Process description is empty.", MsgBoxStyle.OkOnly, "Data Error")
            Exit Sub
        End If

        ' A gProcessID of 0 is a new process; any other value renames that process.
        If ApplicationVariables.gProcessID = 0 Then
            clsDatabaseFunctions.ProcessesInsert(txtDescription.Text)
        Else
            clsDatabaseFunctions.ProcessesUpdate(ApplicationVariables.gProcessID, txtDescription.Text)
        End If

        Me.Close()
    End Sub

    Private Sub frmProcessesEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Column 1 of the process's row holds its description.
        If ApplicationVariables.gProcessID > 0 Then
            Dim ds As New ValtatiaGeneric.aProcessesDataSet
            Dim da As New ValtatiaGeneric.aProcessesDataAdapter
            da.Fill(ds, ApplicationVariables.gProcessID)
            txtDescription.Text = ds.Tables(0).Rows(0)(1)
        End If
    End Sub

End Class
