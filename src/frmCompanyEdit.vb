' Edits one company record, chosen by the shared ApplicationVariables.gCompanyID, where 0 means a
' company not yet stored. On load the type combo is filled first, then the company fields and its
' address and contact grids are read in for a nonzero ID. Clicks in UltraExplorerBar1 drive the
' rest. Save validates, then inserts or updates and captures the new ID. The address and contact
' items set gAddressID or gContactID, open a modal editor and reload the grid when it closes. The
' grids' layout handlers address columns by index, so they rely on the column order of the bound
' data sets.
Imports ValtatiaGeneric

Public Class frmCompanyEdit

    ''' <summary>
    ''' Checks run in the order code blank, code unique, name blank, and stop at the first failure.
    ''' An exception is shown in a message box and the function returns False.
    ''' </summary>
    Private Function ValidateEntry() As Boolean
        Try

            ' An empty code fails here, before the database lookup, so the uniqueness query never
            ' runs with a blank code.
            If String.IsNullOrEmpty(txtCode.Text) = True Then
                MessageBox.Show("Error - Company code can not be blank.", "Data Entry", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            ' Looks up companies by code; column 0 of the first row is taken as the company's ID,
            ' the same column Save reads back after an insert.
            Dim objds As DataSet = clsDatabaseFunctions.CompanyGetDataset(txtCode.Text, "", "", True, True)
            If objds.Tables(0).Rows.Count > 0 Then
                ' A match counts as a duplicate only when it belongs to another company. Example:
                ' editing company 5 with code ABC, the lookup returns ID 5 and the check passes. A
                ' new company (gCompanyID 0) entering code ABC that already belongs to ID 5 fails,
                ' since 0 <> 5. Only the first returned row is compared.
                If ApplicationVariables.gCompanyID <> objds.Tables(0).Rows(0).Item(0) Then
                    MessageBox.Show("Error - Company code already exists.", "Data Entry", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If

            If String.IsNullOrEmpty(txtName.Text) = True Then
                MessageBox.Show("Error - Company name can not be blank.", "Data Entry", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            Return True

        Catch ex As Exception
            MessageBox.Show("Error ValidateEntry" & ex.Message)
            Return False
        End Try

    End Function

    Private Sub PopulateForm(ByVal intID As Integer)
        ' ID 0 stands for a new company, so the fields keep their designer values and no query is
        ' made.
        If intID = 0 Then
            Exit Sub
        End If

        'Local Variables
        Dim objds As New xCompaniesDataSet
        Dim objda As New xCompaniesDataAdapter
        Try
            ' Fills by company ID and reads only row 0; an empty result makes Rows(0) throw, which
            ' the Catch below turns into a message box.
            objda.Fill(objds, intID)
            ' Fields are assigned in this order, so an exception on one column, such as a database
            ' null that cannot convert to text, leaves the fields after it unchanged.
            txtCode.Text = objds.Tables(0).Rows(0).Item("CompanyCode")
            txtName.Text = objds.Tables(0).Rows(0).Item("CompanyName")
            txtABN.Text = objds.Tables(0).Rows(0).Item("CompanyABN")
            txtNote.Text = objds.Tables(0).Rows(0).Item("CompanyNote")
            txtWebsite.Text = objds.Tables(0).Rows(0).Item("CompanyWebsite")
            txtEmail.Text = objds.Tables(0).Rows(0).Item("CompanyEmail")
            ' This replaces the type that Load set from gCompanyTypeID, so an existing company
            ' shows its own stored type.
            cmbCoType.Value = objds.Tables(0).Rows(0).Item("CompanyTypeID")

        Catch ex As Exception
            MessageBox.Show("Error PopulateForm" & ex.Message)
        End Try
    End Sub

    Private Sub PopulateAddressGrid(ByVal ID As Integer)
        ' A new company has no addresses yet, so the grid stays unbound until an ID exists.
        If ID = 0 Then
            Exit Sub
        End If

        Dim ds As New vwAddressDataSet
        Dim da As New vwAddressDataAdapter
        da.Fill(ds, ID)
        ' Binding the data set raises dgAddresses_InitializeLayout, which applies the column
        ' layout.
        dgAddresses.DataSource = ds
        dgAddresses.DataBind()
    End Sub

    Private Sub dgAddresses_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgAddresses.InitializeLayout
        ' Set the border style of the grid.
        dgAddresses.DisplayLayout.BorderStyle = _
          Infragistics.Win.UIElementBorderStyle.Rounded1Etched

        ' Column 0 is hidden but is still read by the Addresses Update item through
        ' ActiveRow.Cells(0) as the address ID.
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(1).Width = 100
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Type"
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(2).Width = 100
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(3).Width = 100
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(4).Width = 100
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Suburb"
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(5).Width = 100
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(5).Header.Caption = "Postcode"
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(6).Width = 100
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(6).Header.Caption = "State"
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(7).Width = 100
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(7).Header.Caption = "Country"
        Me.dgAddresses.DisplayLayout.Bands(0).Columns(8).Hidden = True
    End Sub


    Private Sub PopulateContactGrid(ByVal ID As Integer)
        If ID = 0 Then
            Exit Sub
        End If

        Dim ds As New vwCompanyInfoContactsDataSet
        Dim da As New vwCompanyInfoContactsDataAdapter
        ' The grid is rebound through this method after each contact insert, update or status
        ' change on this form.
        da.Fill(ds, ID, True)
        dgContacts.DataSource = ds
        dgContacts.DataBind()
    End Sub

    Private Sub dgContacts_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgContacts.InitializeLayout

        ' Set the border style of the grid.
        dgContacts.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched

        ' Hidden column 0 holds the contact ID, which the Contacts Update and Delete items read
        ' from the active row.
        dgContacts.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dgContacts.DisplayLayout.Bands(0).Columns(1).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Code"
        dgContacts.DisplayLayout.Bands(0).Columns(2).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Position"
        dgContacts.DisplayLayout.Bands(0).Columns(3).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Salute"
        dgContacts.DisplayLayout.Bands(0).Columns(4).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(4).Header.Caption = "First Name"
        dgContacts.DisplayLayout.Bands(0).Columns(5).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(5).Header.Caption = "Last Name"
        dgContacts.DisplayLayout.Bands(0).Columns(6).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(6).Header.Caption = "Phone 1"
        dgContacts.DisplayLayout.Bands(0).Columns(7).Hidden = True
        dgContacts.DisplayLayout.Bands(0).Columns(7).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(7).Header.Caption = "Phone 2"
        dgContacts.DisplayLayout.Bands(0).Columns(8).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(8).Header.Caption = "Mobile"
        dgContacts.DisplayLayout.Bands(0).Columns(9).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(9).Header.Caption = "Fax"
        dgContacts.DisplayLayout.Bands(0).Columns(10).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(10).Header.Caption = "Email"
        dgContacts.DisplayLayout.Bands(0).Columns(11).Width = 100
        dgContacts.DisplayLayout.Bands(0).Columns(11).Header.Caption = "Note"
        dgContacts.DisplayLayout.Bands(0).Columns(12).Hidden = True

    End Sub

    Private Sub PopulateCompanyType()
        ' Filled before Load sets cmbCoType.Value, so that value can match a bound row.
        Dim objds As DataSet = clsDatabaseFunctions.CompanyTypeGetDataset("", True)
        cmbCoType.DataSource = objds
        ' The combo's value is CompanyTypeID, which Save passes to the insert and update calls,
        ' while the list shows CompanyTypeName.
        cmbCoType.ValueMember = "CompanyTypeID"
        cmbCoType.DisplayMember = "CompanyTypeName"
        cmbCoType.DataBind()
    End Sub

    Private Sub cmbCoType_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbCoType.InitializeLayout
        ' Column indexes here assume the column order of the company type data set.
        cmbCoType.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbCoType.DisplayLayout.Bands(0).Columns(1).Width = 200
    End Sub

    Private Sub frmCompanyEdit_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        dgContacts.Visible = True
        ' The type list must be bound before its value is set on the next line.
        PopulateCompanyType()
        cmbCoType.Value = ApplicationVariables.gCompanyTypeID
        ' Because the combo is disabled, the type comes from gCompanyTypeID for a new company or
        ' from the stored record for an existing one, and the user cannot change it here.
        cmbCoType.Enabled = False
        PopulateForm(ApplicationVariables.gCompanyID)
        PopulateAddressGrid(ApplicationVariables.gCompanyID)
        PopulateContactGrid(ApplicationVariables.gCompanyID)

        ' The item's visibility follows the company type known at load and is not changed again
        ' while the form is open.
        If ApplicationVariables.gCompanyTypeID = 3 Then
            UltraExplorerBar1.Groups(2).Items(3).Visible = True
        Else
            UltraExplorerBar1.Groups(2).Items(3).Visible = False
        End If

        ' With no active row, the Contacts Update item's access to ActiveRow.Cells throws, and its
        ' Catch sets gContactID to 0.
        dgContacts.ActiveRow = Nothing
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(sender As System.Object, e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Try
            ' Branches are chosen by the group and item captions, so the menu text must match
            ' these strings exactly.
            Select Case e.Item.Group.Text
                Case "Company"
                    Select Case e.Item.Text
                        Case "Save"
                            If ValidateEntry() = True Then
                                ' gCompanyID 0 means the company has not been stored yet.
                                If ApplicationVariables.gCompanyID = 0 Then
                                    clsDatabaseFunctions.CompanyInsert(txtCode.Text, txtName.Text, txtABN.Text, True, txtNote.Text, cmbCoType.Value, txtWebsite.Text, txtEmail.Text)
                                    ' The new ID is read back by code and name and kept only when
                                    ' exactly one row matches. After that, later saves take the
                                    ' update branch and the grids load with this ID.
                                    Dim objds As DataSet = clsDatabaseFunctions.CompanyGetDataset(txtCode.Text, txtName.Text, "", True, True)
                                    If objds.Tables(0).Rows.Count = 1 Then
                                        ApplicationVariables.gCompanyID = objds.Tables(0).Rows(0).Item(0)
                                    End If
                                    lblMsg.Text = "Status: Company Saved."

                                Else
                                    ' The ID cannot be edited on the form, so the update targets
                                    ' the record loaded at open or captured on insert.
                                    clsDatabaseFunctions.CompanyUpdate(ApplicationVariables.gCompanyID, txtCode.Text, txtName.Text, txtABN.Text, True, txtNote.Text, cmbCoType.Value, txtWebsite.Text, txtEmail.Text)
                                    lblMsg.Text = "Status: Company Updated."
                                End If
                            End If
                        Case "Exit"
                            Me.Close()
                    End Select
                Case "Addresses"
                    ' Addresses need a saved company ID, so an unsaved company is inserted here
                    ' first. This insert goes through ValidateEntry.
                    If ApplicationVariables.gCompanyID = 0 Then
                        If ValidateEntry() = False Then
                            Exit Sub
                        End If
                        clsDatabaseFunctions.CompanyInsert(txtCode.Text, txtName.Text, txtABN.Text, True, txtNote.Text, cmbCoType.Value, txtWebsite.Text, txtEmail.Text)
                        Dim objds As DataSet = clsDatabaseFunctions.CompanyGetDataset(txtCode.Text, txtName.Text, "", True, True)
                        ' Unlike Save, a lookup that does not return exactly one row stops here,
                        ' because the address editor then has no company ID to work with.
                        If objds.Tables(0).Rows.Count = 1 Then
                            ApplicationVariables.gCompanyID = objds.Tables(0).Rows(0).Item(0)
                        Else
                            lblMsg.Text = "Status: Error - can not save company."
                            Exit Sub
                        End If
                    End If

                    Dim frm As Form
                    Select Case e.Item.Text
                        Case "Insert"
                            ' Insert sets gAddressID to 0, while Update sets it from the selected
                            ' row.
                            ApplicationVariables.gAddressID = 0
                            frm = New frmAddressEdit
                            frm.ShowDialog()
                            ' Reloaded once the modal dialog closes, whatever its result, so
                            ' changes made there appear in the grid.
                            PopulateAddressGrid(ApplicationVariables.gCompanyID)
                        Case "Update"
                            Dim pkid As Object
                            Try
                                ' With no active row, ActiveRow is Nothing and this access throws;
                                ' the Catch then sets gAddressID to 0, the same value Insert uses.
                                If Not (dgAddresses.ActiveRow.Cells(0).Value Is Nothing) Then
                                    pkid = dgAddresses.ActiveRow.Cells(0).Value
                                    ApplicationVariables.gAddressID = pkid
                                Else
                                    ApplicationVariables.gAddressID = 0
                                End If
                            Catch ex As Exception
                                ApplicationVariables.gAddressID = 0
                            End Try
                            frm = New frmAddressEdit
                            frm.ShowDialog()
                            PopulateAddressGrid(ApplicationVariables.gCompanyID)
                        Case "Delete"
                            Dim iResult As Object
                            iResult = MsgBox("Are you sure you want to delete company address?", vbYesNo, "Delete Data")
                    End Select
                Case "Contacts"
                    ' While gCompanyID is 0, PopulateContactGrid returns without loading, so the
                    ' contact grid is not reloaded after these dialogs.
                    Dim frm As Form
                    Select Case e.Item.Text
                        Case "Insert"
                            ApplicationVariables.gContactID = 0
                            frm = New frmContactEdit
                            frm.ShowDialog()
                            PopulateContactGrid(ApplicationVariables.gCompanyID)
                        Case "Update"
                            Dim pkid As Object
                            Try
                                ' Same pattern as Addresses Update: with no active row this
                                ' throws, and gContactID falls back to 0.
                                If Not (dgContacts.ActiveRow.Cells(0).Value Is Nothing) Then
                                    pkid = dgContacts.ActiveRow.Cells(0).Value
                                    ApplicationVariables.gContactID = pkid
                                Else
                                    ApplicationVariables.gContactID = 0
                                End If

                            Catch ex As Exception
                                ApplicationVariables.gContactID = 0
                            End Try
                            frm = New frmContactEdit
                            frm.ShowDialog()
                            PopulateContactGrid(ApplicationVariables.gCompanyID)
                        Case "Delete"
                            Dim pkid As Object
                            Dim iResult As Object
                            ' MessageBox.Show returns a DialogResult whose Yes value equals
                            ' MsgBoxResult.Yes, so the Case below matches the Yes button, and No
                            ' leaves the contact untouched.
                            iResult = MessageBox.Show("Are you sure you want to delete company contact?", "Remove Contact", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                            Select Case iResult
                                Case MsgBoxResult.Yes
                                    Try
                                        ' If there is no active row, the exception is swallowed
                                        ' and pkid stays 0, so no contact is updated.
                                        pkid = 0
                                        If Not (dgContacts.ActiveRow.Cells(0).Value Is Nothing) Then
                                            pkid = dgContacts.ActiveRow.Cells(0).Value
                                        End If
                                    Catch ex As Exception

                                    End Try
                                    ' False is passed as the contact's status, matching "marks
                                    ' contacts inactive"; the grid is reloaded afterwards.
                                    If pkid = 0 Then
                                        MessageBox.Show("Error - No contact selected.", "Remove Contact", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Else
                                        clsDatabaseFunctions.ContactUpdateStatus(pkid, False)
                                        PopulateContactGrid(ApplicationVariables.gCompanyID)
                                    End If
                            End Select
                    End Select
            End Select

        Catch ex As Exception
            ' Any exception from the database calls in the branches above ends here, so a failed
            ' insert or update shows this message and the status label keeps its earlier text.
            MessageBox.Show("Error Accessing Menu" & ex.Message)
        End Try
    End Sub

End Class
