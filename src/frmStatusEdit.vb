' Adds a status name from txtStatus, refusing empty text and names that already exist.
' ValidateData fills a vwStatusDataSet through vwStatusDataAdapter filtered by that name and
' returns the first column of the match, or 0.
Imports System.Configuration.ConfigurationSettings
Imports ValtatiaGeneric

Public Class frmStatusEdit

    Dim strCnn = System.Configuration.ConfigurationSettings.AppSettings("ConnectionString")

    Private Function ValidateData(ByVal strStatus As String) As Integer
        Dim dsStatus As New vwStatusDataSet
        Dim daStatus As New vwStatusDataAdapter

        daStatus.Fill(dsStatus, strStatus)
        ' Only exactly one match returns a value, so both zero and several matching rows give 0
        ' and count as new.
        If dsStatus.Tables(0).Rows.Count = 1 Then
            Return dsStatus.Tables(0).Rows(0).Item(0)
        Else
            Return 0
        End If
    End Function

    Private Sub frmStatusEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Dim id As Integer

        If String.IsNullOrEmpty(txtStatus.Text) Then
            MsgBox("Status is empty", MsgBoxStyle.OkOnly, "Data Error")
        Else
            id = ValidateData(txtStatus.Text)

            ' The form closes only after an insert, and a duplicate name leaves it open.
            If id = 0 Then
                clsDatabaseFunctions.StatusInsert(txtStatus.Text)
                Me.Close()
            Else
                MsgBox("Status already exists", MsgBoxStyle.OkOnly, "Data Error")
            End If

        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
