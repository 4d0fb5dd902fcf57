''' <summary>
''' Edits one procedure's description. Load fills the text box from the row of
''' ApplicationVariables.gProcedureID when it is above zero. Save &amp; Exit refuses an empty
''' description, then inserts or updates through clsDatabaseFunctions and closes. The caller sets
''' gProcedureID before showing the form.
''' </summary>
Public Class frmProceduresEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        ' IsNullOrEmpty lets a description of only spaces through.
        If String.IsNullOrEmpty(txtDescription.Text) Then
            MsgBox("Procedure description is empty.", MsgBoxStyle.OkOnly, "Data Error")
            Exit Sub
        End If

        ' A gProcedureID of 0 is a new procedure; any other value renames that procedure.
        If ApplicationVariables.gProcedureID = 0 Then
            clsDatabaseFunctions.ProceduresInsert(txtDescription.Text)
        Else
            clsDatabaseFunctions.ProceduresUpdate(ApplicationVariables.gProcedureID, txtDescription.Text)
        End If

        Me.Close()
    End Sub

    Private Sub frmProceduresEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Column 1 of the procedure's row holds its description.
        If ApplicationVariables.gProcedureID > 0 Then
            Dim ds As New ValtatiaGeneric.aProceduresDataSet
            Dim da As New ValtatiaGeneric.aProceduresDataAdapter
            da.Fill(ds, ApplicationVariables.gProcedureID)
            txtDescription.Text = ds.Tables(0).Rows(0)(1)
        End If
    End Sub

End Class
