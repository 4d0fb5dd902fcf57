''' <summary>
''' Generates a batch of sequential serial codes and writes them to a file the user chooses, then
''' quits the application. It reads the last issued number stored under "Serial Number" and saves
''' the new highest number before building the codes. It joins the reseller text and each number
''' with "::" and hands that string to clsLicensing. On load, the form defaults to one code for
''' "Valtatia".
''' </summary>
Public Class frmActiveCodeCreator

    Private Sub btnCreateCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreateCode.Click
        Dim objSecurity As New clsSecurity
        Dim objLicensing As New clsLicensing
        Dim iActiveCodeLower As Integer = 0
        Dim iActiveCodeUpper As Integer
        Dim strToCode As String
        Dim Dset As DataSet
        Dim SerialNumber As String = ""

        Try
            ' A blank count means one code. Non-numeric text leaves the handler with nothing saved
            ' or written.
            If String.IsNullOrEmpty(txtNumberofCodes.Text) = True Then
                iActiveCodeUpper = 1
            Else
                If IsNumeric(txtNumberofCodes.Text) = True Then
                    iActiveCodeUpper = txtNumberofCodes.Text
                Else
                    Exit Sub
                End If
            End If

            If String.IsNullOrEmpty(txtReseller.Text) = True Then
                strToCode = "Valtatia"
            Else
                strToCode = Mid(txtReseller.Text, 1, 10)
            End If

            Dset = clsDatabaseFunctions.LicenseSerGetDataset()
            For i As Integer = 0 To Dset.Tables(0).Rows.Count - 1
                If Dset.Tables(0).Rows(i).Item(0) = "Serial Number" Then
                    iActiveCodeLower = Dset.Tables(0).Rows(i).Item(1)
                    Exit For
                End If
            Next

            ' Zero means no "Serial Number" row was found, so a row is inserted instead of
            ' updated.
            If iActiveCodeLower = 0 Then
                clsDatabaseFunctions.LicenseSerInsert("Serial Number", iActiveCodeLower + iActiveCodeUpper)
            Else
                clsDatabaseFunctions.LicenseSerUpdate("Serial Number", iActiveCodeLower + iActiveCodeUpper)
            End If

            ' Numbering continues after the stored value. For example, with a stored value of 5
            ' and 3 codes, 8 is saved and the codes are Valtatia6::Valtatia7::Valtatia8.
            For i As Integer = 1 To iActiveCodeUpper
                If String.IsNullOrEmpty(SerialNumber) = True Then
                    SerialNumber = txtReseller.Text & (iActiveCodeLower + i)
                Else
                    SerialNumber = SerialNumber & "::" & txtReseller.Text & (iActiveCodeLower + i)
                End If
            Next
            Dim fs As New SaveFileDialog
            Dim TextFilePath As String = Nothing
            fs.Filter = "xls files (*.xls)|*.xls|All files (*.*)|*.*"
            fs.FilterIndex = 1
            fs.RestoreDirectory = True

            If fs.ShowDialog() = DialogResult.OK Then
                TextFilePath = fs.FileName()
            End If
            objLicensing.CreateSerialLicenseFile(TextFilePath, SerialNumber)

            Me.Close()
            System.Windows.Forms.Application.Exit()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frmActiveCodeCreator_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtNumberofCodes.Text = 1
        txtReseller.Text = "Valtatia"
    End Sub

End Class
