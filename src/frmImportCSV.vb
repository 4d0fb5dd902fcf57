''' <summary>
''' Lets the user pick a CSV file through an open-file dialog and shows the chosen path in a text
''' box, while the exit button closes the form.
''' </summary>
Public Class frmImportCSV

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim ofd As New OpenFileDialog

        ofd.InitialDirectory = "c:\"
        ofd.Filter = "csv files (*.csv)|*.csv|All files (*.*)|*.*"
        ' Filter indexes count from 1, so the dialog opens showing the csv entry.
        ofd.FilterIndex = 1
        ofd.RestoreDirectory = True

        If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                ' Only the chosen path is copied into the text box, and the file itself is not
                ' opened here.
                txtFilePath.Text = ofd.FileName
            Catch Ex As Exception
                MessageBox.Show("Cannot read file from disk. Original error: " & Ex.Message)
            Finally

            End Try
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
