Imports ValtatiaGeneric

Public Class frmUserEdit

    ''' <summary>
    ''' Fills the employee drop-down with the contacts of the first company returned by the
    ''' "Employee" company lookup. The first column of that company row is used as the company ID.
    ''' </summary>
    Private Sub PopulatecmbEmployees()
        Dim ds As DataSet
        Dim ID As Integer
        ds = CompanyGetDataset("", "", "Employee", True, True)

        ' If the lookup returns no company rows, ID keeps its default of 0 and that value is
        ' passed on.
        If (ds.Tables(0).Rows.Count > 0) Then
            ID = ds.Tables(0).Rows(0).Item(0)
        End If

        ds = ContactForCompanyGetDataset(ID)
        ' The chosen row's ContactID becomes the combo's Value, which PopulateForm sets and
        ' btnSaveExit_Click reads.
        cmbEmployees.DataSource = ds
        cmbEmployees.DisplayMember = "ContactFirstName"
        cmbEmployees.ValueMember = "ContactID"
        cmbEmployees.DataBind()
    End Sub
    ''' <summary>
    ''' These column keys must match the columns of the contact dataset. Only the first and last
    ''' name columns stay visible, each 150 wide.
    ''' </summary>
    Private Sub cmbEmployees_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbEmployees.InitializeLayout
        With cmbEmployees.DisplayLayout
            .Bands(0).Columns("ContactID").Hidden = True
            .Bands(0).Columns("ContactFirstName").Header.Caption = "First Name"
            .Bands(0).Columns("ContactFirstName").Width = 150
            .Bands(0).Columns("ContactLastName").Header.Caption = "Last Name"
            .Bands(0).Columns("ContactLastName").Width = 150
            .Bands(0).Columns("DepartmentName").Hidden = True
            .Bands(0).Columns("ContactPhone1").Hidden = True
            .Bands(0).Columns("ContactMobile").Hidden = True
            .Bands(0).Columns("ContactEmail").Hidden = True
        End With
    End Sub
    Private Sub PopulatePrivilegeCombo()
        Dim ds As DataSet
        ds = PrivilegeGetDataset("")
        ' Binding here lets PopulateForm select the stored privilege by its PrivilegeID and lets
        ' the save read it back from Value.
        cmbUserPrivilege.DataSource = ds
        cmbUserPrivilege.DisplayMember = "PrivilegeDescription"
        cmbUserPrivilege.ValueMember = "PrivilegeID"
        cmbUserPrivilege.DataBind()
    End Sub
    Private Sub cmbUserPrivilege_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbUserPrivilege.InitializeLayout
        With cmbUserPrivilege.DisplayLayout
            ' Columns are addressed by position, so the first two columns are hidden and the third
            ' is shown. A change in the dataset's column order changes what is visible.
            .Bands(0).Columns(0).Hidden = True
            .Bands(0).Columns(1).Hidden = True
            .Bands(0).Columns(2).Width = 150
        End With
    End Sub
    ''' <summary>
    ''' Returns the user ID for this name. It first tries the lookup with the last argument True,
    ''' then with False if that did not give exactly one row. 0 means no single match; -1 means an
    ''' empty name or a lookup that threw.
    ''' </summary>
    Private Function ValidateData(ByVal strUsername As String) As Integer
        Dim objadp As vwUsersDataAdapter
        Dim objds As vwUsersDataSet
        Dim UserID As Integer = 0

        Try
            'Check the username exist in the database or not
            If String.IsNullOrEmpty(strUsername) Then
                UserID = -1
            Else
                objds = New vwUsersDataSet
                objadp = New vwUsersDataAdapter

                objadp.Fill(objds, strUsername, "", True)

                ' Only exactly one row counts as a match; zero or several rows fall through to the
                ' second lookup.
                If (objds.Tables(0).Rows.Count = 1) Then
                    UserID = objds.Tables(0).Rows(0).Item(0)
                Else
                    'Check the user is inactive or active

                    objds.Clear()
                    ' The dataset was cleared just before this, so rows from the first lookup are
                    ' not counted again.
                    objadp.Fill(objds, strUsername, "", False)
                    If (objds.Tables(0).Rows.Count = 1) Then
                        UserID = objds.Tables(0).Rows(0).Item(0)
                    Else
                        UserID = 0
                    End If
                End If
            End If
        Catch ex As Exception
            UserID = -1
        End Try
        Return UserID
    End Function
    Private Sub PopulateForm(ByVal ID As Long)
        Dim objds As xUsersDataSet
        Dim objadp As xUsersDataAdapter
        Dim dsCompanies As DataSet

        ' ID 0 stands for a new user, so the controls keep the defaults set in the Load handler.
        If ID = 0 Then Exit Sub

        objds = New xUsersDataSet
        objadp = New xUsersDataAdapter

        objadp.Fill(objds, ID)
        If objds.Tables(0).Rows.Count = 1 Then
            ' Row columns are read by position: 1 user name, 2 password, 3 active flag, 4
            ' privilege ID.
            txtUserName.Text = objds.Tables(0).Rows(0).Item(1)
            txtUserPassword.Text = objds.Tables(0).Rows(0).Item(2)
            If objds.Tables(0).Rows(0).Item(3) Then
                chkIsActive.Checked = True
            Else
                chkIsActive.Checked = False
            End If
            cmbUserPrivilege.Value = objds.Tables(0).Rows(0).Item(4)

            dsCompanies = ContactUserGetDataset(ID)

            ' A user already linked to a contact gets that employee selected and the combo locked,
            ' so the link cannot be changed from here.
            If dsCompanies.Tables(0).Rows.Count > 0 Then
                cmbEmployees.Value = dsCompanies.Tables(0).Rows(0).Item("ContactID")
                cmbEmployees.Enabled = False
            End If


        End If
    End Sub

    Private Sub frmUserEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        chkIsActive.Checked = True
        ' Both combos are bound before PopulateForm, because it selects their rows by setting
        ' Value.
        PopulatePrivilegeCombo()
        PopulatecmbEmployees()
        PopulateForm(ApplicationVariables.gUserID)
    End Sub


    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        Dim UserID As Integer
        Dim ret As Integer

        ' Any exception shows its message and leaves the form open; the form closes only after a
        ' completed save.
        Try
            If cmbEmployees.Value Is Nothing Then
                MessageBox.Show("Please select an employee", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If String.IsNullOrEmpty(txtUserPassword.Text) Then
                MessageBox.Show("Please enter a password", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If Not String.IsNullOrEmpty(txtUserPassword.Text) Then
                UserID = ValidateData(txtUserName.Text)
                If UserID = -1 Then
                    MessageBox.Show("The user name could not be validated", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ' When an existing user is being edited, its ID replaces the one found by name, so
                ' the update hits the loaded record.
                If ApplicationVariables.gUserID <> 0 Then
                    UserID = ApplicationVariables.gUserID
                End If
                If UserID = 0 Then
                    UsersInsert(txtUserName.Text, txtUserPassword.Text, chkIsActive.Checked, cmbUserPrivilege.Value)
                    ' The new row is looked up again by name to get its ID for the contact link.
                    ' For example, an unknown name returns 0, the insert runs, and this call
                    ' returns the new ID.
                    UserID = ValidateData(txtUserName.Text)
                Else
                    ret = MsgBox("User already exist, do you want to update user details?", MsgBoxStyle.OkCancel, "User Details")

                    ' With the OkCancel style MsgBox returns vbOK or vbCancel. Cancel leaves the
                    ' form open without saving.
                    Select Case ret
                        Case vbOK
                            UsersUpdate(UserID, txtUserName.Text, txtUserPassword.Text, chkIsActive.Checked, cmbUserPrivilege.Value)
                        Case vbCancel
                            Exit Sub
                    End Select
                End If


                ' A link is inserted only when the user has none, so an existing link is kept.
                If ContactUserGetDataset(UserID).Tables(0).Rows.Count = 0 Then
                    ContactUserInsert(cmbEmployees.Value, UserID)
                End If

            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Closes without saving anything.
        Me.Close()
    End Sub
End Class
