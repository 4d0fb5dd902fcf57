''' <summary>
''' Collects a company's registration details and a four-part activation code, then leaves the
''' licensing outcome in ApplicationVariables.gRegister before closing. On load, if a license was
''' already requested, the stored details are read back from the license table, decrypted and
''' locked; otherwise the trial button is offered. Register joins the code, checks it through
''' clsLicensing and, when the result is NotRegistered, stores each detail as an encrypted
''' name/value pair. The trial button stores the same pairs after a successful license request. The
''' four code boxes pass focus forward as each fills, and a pasted tab-separated code is spread
''' across them.
''' </summary>
Public Class frmLicensing

    ''' <summary>
    ''' Both generate buttons start hidden, and only the Register handler can reveal one of them.
    ''' optActivation is set to Internet so that the trial handler always finds a known method. When
    ''' gLicRequested is False nothing stored is read, and every detail box stays empty and
    ''' editable.
    ''' </summary>
    Private Sub frmLicensingError_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnGenerateCode.Hide()
        btnGenerateActiveCode.Hide()
        Dim oSecure As New clsSecurity
        optActivation.Value = "Internet"
        btnActive.Text = "Register"
        If ApplicationVariables.gLicRequested = False Then
            btn30Trial.Visible = True
            txtCompany.Focus()
            Exit Sub
        End If

        btn30Trial.Visible = False

        ' Column 0 of each row holds an encrypted field name and column 1 its encrypted value. The
        ' decrypted name is matched against the same five literals that both click handlers
        ' encrypt when inserting, so renaming one on either side leaves that box empty and
        ' editable. Unmatched names are ignored, and if a name repeats, the later row wins.
        Dim ds As DataSet = clsDatabaseFunctions.LicenseGetDataset("", "")
        Dim strLic As String

        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            strLic = oSecure.DESDecryptString(CType(ds.Tables(0).Rows(i).Item(0), String))
            If strLic = "Company" Then
                txtCompany.Text = oSecure.DESDecryptString(CType(ds.Tables(0).Rows(i).Item(1), String))
                txtCompany.Enabled = False
            ElseIf strLic = "Address" Then
                txtAddress.Text = oSecure.DESDecryptString(CType(ds.Tables(0).Rows(i).Item(1), String))
                txtAddress.Enabled = False
            ElseIf strLic = "Contact" Then
                txtContactName.Text = oSecure.DESDecryptString(CType(ds.Tables(0).Rows(i).Item(1), String))
                txtContactName.Enabled = False
            ElseIf strLic = "Phone" Then
                txtPhone.Text = oSecure.DESDecryptString(CType(ds.Tables(0).Rows(i).Item(1), String))
                txtPhone.Enabled = False
            ElseIf strLic = "Email" Then
                txtEmail.Text = oSecure.DESDecryptString(CType(ds.Tables(0).Rows(i).Item(1), String))
                txtEmail.Enabled = False
            End If
        Next i

    End Sub

    ''' <summary>
    ''' Six characters move focus to the second box. A length of 27 is treated as a whole pasted
    ''' code: four six-character parts plus three tab separators, 24 + 3 = 27. Assigning each part
    ''' re-raises the boxes' ValueChanged handlers, which pass focus along the chain before Register
    ''' takes it. Any other length over six clears the box, which discards a paste of the wrong
    ''' shape.
    ''' </summary>
    Private Sub txtActivationCode1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActivationCode1.ValueChanged
        If txtActivationCode1.TextLength = 6 Then
            txtActivationCode2.Focus()
        ElseIf txtActivationCode1.TextLength = 27 Then
            Dim v As String() = Split(txtActivationCode1.Text, Chr(9))
            ' A 27-character value that does not split into exactly four parts is left in the
            ' first box unchanged, because the clearing branch below is not reached.
            If v.Length = 4 Then
                txtActivationCode1.Text = v(0)
                txtActivationCode2.Text = v(1)
                txtActivationCode3.Text = v(2)
                txtActivationCode4.Text = v(3)
                btnActive.Focus()
            End If
        ElseIf txtActivationCode1.TextLength > 6 Then
            txtActivationCode1.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Boxes two to four follow the same six-character rule, each moving focus to the next box and
    ''' the last to Register. They do not split or clear longer input.
    ''' </summary>
    Private Sub txtActivationCode2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActivationCode2.ValueChanged
        If txtActivationCode2.TextLength = 6 Then
            txtActivationCode3.Focus()
        End If
    End Sub

    Private Sub txtActivationCode3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActivationCode3.ValueChanged
        If txtActivationCode3.TextLength = 6 Then
            txtActivationCode4.Focus()
        End If
    End Sub

    Private Sub txtActivationCode4_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtActivationCode4.ValueChanged
        If txtActivationCode4.TextLength = 6 Then
            btnActive.Focus()
        End If
    End Sub

    Private Sub btnActive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActive.Click

        Dim obj As New clsLicensing
        Dim oSecure As New clsSecurity

        ' This exact value in the first box reveals the active-code generator button and clears
        ' the box, skipping validation and the key check entirely.
        If txtActivationCode1.Text = "190676" Then
            btnGenerateActiveCode.Show()
            txtActivationCode1.Text = ""
            Exit Sub
        End If

        ' The checks run in on-screen order and report only the first empty field; a missing code
        ' part also receives focus. Only emptiness is tested, not length or format.
        If (String.IsNullOrEmpty(txtCompany.Text)) Then
            MessageBox.Show("Error you must fill in company name.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification)
            Exit Sub
        ElseIf (String.IsNullOrEmpty(txtAddress.Text)) Then
            MessageBox.Show("Error you must fill in company address.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification)
            Exit Sub
        ElseIf (String.IsNullOrEmpty(txtContactName.Text)) Then
            MessageBox.Show("Error you must fill in company contact name.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification)
            Exit Sub
        ElseIf (String.IsNullOrEmpty(txtPhone.Text)) Then
            MessageBox.Show("Error you must fill in company contact phone.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification)
            Exit Sub
        ElseIf (String.IsNullOrEmpty(txtEmail.Text)) Then
            MessageBox.Show("Error you must fill in company contact email.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification)
            Exit Sub
        ElseIf (String.IsNullOrEmpty(txtActivationCode1.Text)) Then
            txtActivationCode1.Focus()
            MessageBox.Show("Error you must fill in active code.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification)
            Exit Sub
        ElseIf (String.IsNullOrEmpty(txtActivationCode2.Text)) Then
            txtActivationCode2.Focus()
            MessageBox.Show("Error you must fill in active code.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification)
            Exit Sub
        ElseIf (String.IsNullOrEmpty(txtActivationCode3.Text)) Then
            txtActivationCode3.Focus()
            MessageBox.Show("Error you must fill in active code.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification)
            Exit Sub
        ElseIf (String.IsNullOrEmpty(txtActivationCode4.Text)) Then
            txtActivationCode4.Focus()
            MessageBox.Show("Error you must fill in active code.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification)
            Exit Sub
        End If

        ' The parts are joined with no separator, so four six-character parts give a 24-character
        ' key. Its result goes straight into gRegister, which means every branch below closes the
        ' form with that status already set.
        Dim strLicense As String = txtActivationCode1.Text & txtActivationCode2.Text & txtActivationCode3.Text & txtActivationCode4.Text
        ApplicationVariables.gRegister = obj.CheckActivationKey(strLicense)

        Select Case ApplicationVariables.gRegister
            Case clsLicensing.Register.Expired
                ApplicationVariables.gRegister = clsLicensing.Register.Expired
                Me.Close()
            Case clsLicensing.Register.IncorrectKey
                Me.Close()
            Case clsLicensing.Register.NotRegistered
                ' Only the NotRegistered outcome saves the details. Each name and value is
                ' encrypted separately with the same literals the load handler decrypts and
                ' compares. Afterwards gRegister is replaced by CheckNumberOfPCs' result, so the
                ' caller never sees NotRegistered from this path.
                obj.RequestKey(False)
                Dim strEncLic As String
                Dim strEncValue As String

                strEncLic = oSecure.DESEncryptString("Company")
                strEncValue = oSecure.DESEncryptString(txtCompany.Text)
                clsDatabaseFunctions.LicenseInsert(strEncLic, strEncValue)

                strEncLic = oSecure.DESEncryptString("Address")
                strEncValue = oSecure.DESEncryptString(txtAddress.Text)
                clsDatabaseFunctions.LicenseInsert(strEncLic, strEncValue)

                strEncLic = oSecure.DESEncryptString("Contact")
                strEncValue = oSecure.DESEncryptString(txtContactName.Text)
                clsDatabaseFunctions.LicenseInsert(strEncLic, strEncValue)

                strEncLic = oSecure.DESEncryptString("Phone")
                strEncValue = oSecure.DESEncryptString(txtPhone.Text)
                clsDatabaseFunctions.LicenseInsert(strEncLic, strEncValue)

                strEncLic = oSecure.DESEncryptString("Email")
                strEncValue = oSecure.DESEncryptString(txtEmail.Text)
                clsDatabaseFunctions.LicenseInsert(strEncLic, strEncValue)

                ApplicationVariables.gRegister = obj.CheckNumberOfPCs()
                Me.Close()
            Case clsLicensing.Register.Registered
                Me.Close()
            Case clsLicensing.Register.Trial
                ApplicationVariables.gRegister = clsLicensing.Register.Trial
                Me.Close()
            Case Else
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' The trial request repeats Register's detail checks but needs no activation code. Details are
    ''' stored only when RequestLicense returns True; otherwise the form stays open and nothing is
    ''' written.
    ''' </summary>
    Private Sub btn30Trial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn30Trial.Click

        Dim obj As New clsLicensing
        Dim oSecure As New clsSecurity

        Dim strEncLic As String
        Dim strEncValue As String

        If (String.IsNullOrEmpty(txtCompany.Text)) Then
            MessageBox.Show("Error you must fill in company name.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification)
            Exit Sub
        ElseIf (String.IsNullOrEmpty(txtAddress.Text)) Then
            MessageBox.Show("Error you must fill in company address.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification)
            Exit Sub
        ElseIf (String.IsNullOrEmpty(txtContactName.Text)) Then
            MessageBox.Show("Error you must fill in company contact name.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification)
            Exit Sub
        ElseIf (String.IsNullOrEmpty(txtPhone.Text)) Then
            MessageBox.Show("Error you must fill in company contact phone.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification)
            Exit Sub
        ElseIf (String.IsNullOrEmpty(txtEmail.Text)) Then
            MessageBox.Show("Error you must fill in company contact email.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification)
            Exit Sub
        End If

        Dim method As clsLicensing.Method
        ' The activation choice is mapped to clsLicensing.Method by its exact string value, with
        ' Internet being the value set on load.
        Select Case optActivation.Value
            Case "Internet"
                method = clsLicensing.Method.Internet
            Case "Fax"
                method = clsLicensing.Method.Fax
            Case "Email"
                method = clsLicensing.Method.Email
        End Select

        If obj.RequestLicense(method, True, txtCompany.Text) = True Then

            ' Five encrypted pairs are written in the order and with the names that the load
            ' handler reads back on the next open.
            strEncLic = oSecure.DESEncryptString("Company")
            strEncValue = oSecure.DESEncryptString(txtCompany.Text)
            clsDatabaseFunctions.LicenseInsert(strEncLic, strEncValue)

            strEncLic = oSecure.DESEncryptString("Address")
            strEncValue = oSecure.DESEncryptString(txtAddress.Text)
            clsDatabaseFunctions.LicenseInsert(strEncLic, strEncValue)

            strEncLic = oSecure.DESEncryptString("Contact")
            strEncValue = oSecure.DESEncryptString(txtContactName.Text)
            clsDatabaseFunctions.LicenseInsert(strEncLic, strEncValue)

            strEncLic = oSecure.DESEncryptString("Phone")
            strEncValue = oSecure.DESEncryptString(txtPhone.Text)
            clsDatabaseFunctions.LicenseInsert(strEncLic, strEncValue)

            strEncLic = oSecure.DESEncryptString("Email")
            strEncValue = oSecure.DESEncryptString(txtEmail.Text)
            clsDatabaseFunctions.LicenseInsert(strEncLic, strEncValue)

            ' RequestKey gets True here, while the Register path passes False. The message box
            ' shows only the chosen method's name. gRegister is set to Requested, so the caller
            ' sees a pending request rather than a trial or registration.
            obj.RequestKey(True)
            Select Case method
                Case clsLicensing.Method.Email
                    MsgBox("Email", , "Request 30 days Key")
                Case clsLicensing.Method.Fax
                    MsgBox("Fax", , "Request 30 days Key")
                Case clsLicensing.Method.Internet
                    MsgBox("Internet", , "Request 30 days Key")
            End Select
            ApplicationVariables.gRegister = clsLicensing.Register.Requested
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Closing here leaves gRegister as it was before the form opened.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The chosen file path and the current company name are passed to ValidateLicenseKey;
    ''' cancelling the picker does nothing. Nothing in this form shows this button after load hides
    ''' it.
    ''' </summary>
    Private Sub btnGenerateCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerateCode.Click
        Dim objLicensing As New clsLicensing
        Dim openFileDialog1 As New OpenFileDialog()
        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim fichLicencia As String = openFileDialog1.FileName
            objLicensing.ValidateLicenseKey(fichLicencia, txtCompany.Text)
        End If
    End Sub

    ''' <summary>
    ''' The stored serial is read from the first row whose column 0 is "Serial Number". When no row
    ''' matches, Serial stays 0 and a row holding 1 is inserted; otherwise the row is updated to the
    ''' next value. For example, a stored 5 becomes 6 in the table, while 5 is what gets passed on.
    ''' Any exception ends the handler without a message.
    ''' </summary>
    Private Sub btnGenerateActiveCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerateActiveCode.Click
        Dim data As String = Nothing
        Dim oSecure As New clsSecurity
        Dim obj As New clsLicensing
        Dim Serial As Integer = 0
        Try

            Dim ds As DataSet = clsDatabaseFunctions.LicenseSerGetDataset()

            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                If ds.Tables(0).Rows(i).Item(0) = "Serial Number" Then
                    Serial = CType(ds.Tables(0).Rows(i).Item(1), Integer)
                    Exit For
                End If
            Next i

            If Serial = 0 Then
                clsDatabaseFunctions.LicenseSerInsert("Serial Number", CStr(Serial + 1))
            Else
                clsDatabaseFunctions.LicenseSerUpdate("Serial Number", CStr(Serial + 1))
            End If

            obj.ValidateLicenseKey(data, CStr(Serial))

        Catch ex As Exception
        End Try
    End Sub

End Class
