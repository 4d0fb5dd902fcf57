' Shows one company's details in text boxes and its addresses and contacts in two grids, and
' handles explorer-bar commands that save the company or open the address and contact editors. On
' load, PopulateForm looks up the company and returns its ID. That ID is stored in the shared
' gCompanyID and passed to both grid loaders, and every later grid refresh reuses gCompanyID.
' Before each edit dialog opens, gAddressID or gContactID is set to the selected row's ID, or 0
' for a new record. Because each dialog is modal, its grid is reloaded only after the dialog
' closes.
Imports ValtatiaGeneric

Public Class frmCompanyInfoView
    ''' <summary>
    ''' Fills the company text boxes from the view and returns the company's ID. The grid loaders in
    ''' the Load handler depend on this return value.
    ''' </summary>
    Private Function PopulateForm() As Integer
        Dim ds As vwCompaniesDataSet = New vwCompaniesDataSet
        Dim dta As New vwCompaniesDataAdapter
        Dim iID As Integer
        dta.Fill(ds, "", "", "Default", True, False)
        ' Only a result of exactly one row counts as found. With zero or several rows the boxes
        ' stay as they were and iID keeps its Integer default of 0.
        If ds.Tables(0).Rows.Count = 1 Then
            With ds.Tables(0).Rows(0)
                ' Reads fixed column positions 1, 2, 3, 6 and 8 of the view row, so reordering the
                ' view's columns would put the wrong values in these boxes. Columns 4, 5 and 7 are
                ' not shown on this form.
                txtCode.Text = .Item(1)
                txtName.Text = .Item(2)
                txtABN.Text = .Item(3)
                txtNote.Text = .Item(6)
                txtWebsite.Text = .Item(8)
                iID = .Item(0)
            End With
        Else
        End If
        ' Returns 0 when no single company row was found, so Load then fills both grids for ID 0.
        Return iID
    End Function
    ''' <summary>
    ''' Builds a fresh dataset on every call, so rebinding after an edit replaces the grid's rows
    ''' instead of appending to them.
    ''' </summary>
    Private Sub PopulateAddressGrid(ByVal ID As Integer)
        Dim ds As vwAddressDataSet = New vwAddressDataSet
        Dim dta As New vwAddressDataAdapter
        dta.Fill(ds, ID)
        dgAddresses.DataSource = ds
        dgAddresses.DataBind()
    End Sub

    ''' <summary>
    ''' Runs when the address grid's layout is set up after binding, and addresses columns by
    ''' position in band 0. Column 0 is hidden but still holds the ID that the Update command reads
    ''' through Cells(0), so it must stay first.
    ''' </summary>
    Private Sub dgAddresses_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgAddresses.InitializeLayout
        dgAddresses.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        dgAddresses.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dgAddresses.DisplayLayout.Bands(0).Columns(1).Width = 100
        dgAddresses.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Type"
        dgAddresses.DisplayLayout.Bands(0).Columns(2).Width = 100
        dgAddresses.DisplayLayout.Bands(0).Columns(3).Width = 100
        dgAddresses.DisplayLayout.Bands(0).Columns(4).Width = 100
        dgAddresses.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Suburb"
        dgAddresses.DisplayLayout.Bands(0).Columns(5).Width = 100
        dgAddresses.DisplayLayout.Bands(0).Columns(5).Header.Caption = "Postcode"
        dgAddresses.DisplayLayout.Bands(0).Columns(6).Width = 100
        dgAddresses.DisplayLayout.Bands(0).Columns(6).Header.Caption = "State"
        dgAddresses.DisplayLayout.Bands(0).Columns(7).Width = 100
        dgAddresses.DisplayLayout.Bands(0).Columns(7).Header.Caption = "Country"
        dgAddresses.DisplayLayout.Bands(0).Columns(8).Hidden = True
    End Sub

    ''' <summary>
    ''' Loads the contacts for the given company ID, passing True as the adapter's third argument. A
    ''' new dataset is used each time, as in PopulateAddressGrid.
    ''' </summary>
    Private Sub PopulateContactGrid(ByVal ID As Integer)
        Dim ds As vwCompanyInfoContactsDataSet = New vwCompanyInfoContactsDataSet
        Dim dta As New vwCompanyInfoContactsDataAdapter
        dta.Fill(ds, ID, True)
        dgContacts.DataSource = ds
        dgContacts.DataBind()
    End Sub

    ''' <summary>
    ''' Hides columns 0, 7 and 12. Column 0 holds the contact ID that the Update and Delete commands
    ''' read through Cells(0).
    ''' </summary>
    Private Sub dgContacts_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgContacts.InitializeLayout
        dgContacts.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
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

    ''' <summary>
    ''' PopulateForm has to run first because the ID it returns sets gCompanyID and selects which
    ''' rows the two grids load.
    ''' </summary>
    Private Sub frmCompanyInfoView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim iID As Integer
        iID = PopulateForm()
        gCompanyID = iID
        PopulateAddressGrid(iID)
        PopulateContactGrid(iID)
    End Sub

    ''' <summary>
    ''' Dispatches on the clicked item's group caption and then on its own caption. A group or item
    ''' whose text does not match one of these strings exactly does nothing.
    ''' </summary>
    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim sGroup As String = e.Item.Group.Text
        Dim ds As DataSet
        Select Case sGroup
            Case "Company Information"
                Dim sCommand As String = e.Item.Text
                Select Case sCommand
                    Case "Save"
                        ' Re-queries the company with the same criteria as PopulateForm rather
                        ' than relying on gCompanyID, so an existing single row is updated.
                        ds = clsDatabaseFunctions.CompanyGetDataset("", "", "Default", True, False)
                        If ds.Tables(0).Rows.Count = 1 Then
                            Dim iID As Object = ds.Tables(0).Rows(0).Item(0)
                            gCompanyID = iID
                            ' The company type ID comes from the first row of the "Default" type
                            ' lookup. That lookup must return at least one row, otherwise Rows(0)
                            ' throws before the update runs.
                            If clsDatabaseFunctions.CompanyUpdate(gCompanyID, txtCode.Text, txtName.Text, txtABN.Text, True, txtNote.Text, CInt(clsDatabaseFunctions.CompanyTypeGetDataset("Default", False).Tables(0).Rows(0).Item(0)), txtWebsite.Text, "") Then
                                MsgBox("Company Information Saved", MsgBoxStyle.OkOnly, "Saved Data")
                            Else
                                MsgBox("Company Information did not save", MsgBoxStyle.OkOnly, "Error - Saving Data")
                            End If
                        Else
                            ' A result of zero or several company rows leads here, so a new
                            ' company is inserted.
                            ds.Clear()
                            ds = clsDatabaseFunctions.CompanyTypeGetDataset("Default", False)
                            If ds.Tables(0).Rows.Count = 1 Then
                                Dim iID As Object = ds.Tables(0).Rows(0).Item(0)
                                If clsDatabaseFunctions.CompanyInsert(txtCode.Text, txtName.Text, txtABN.Text, True, txtNote.Text, CInt(iID), txtWebsite.Text, "") Then
                                    MsgBox("Company Information Saved", MsgBoxStyle.OkOnly, "Saved Data")
                                    ' Re-reads the company after inserting it to pick up its new
                                    ' ID. This is needed so later address and contact edits and
                                    ' grid refreshes use the new company. If the re-read does not
                                    ' return exactly one row, gCompanyID keeps its earlier value.
                                    ds = clsDatabaseFunctions.CompanyGetDataset("", "", "Default", True, False)
                                    If ds.Tables(0).Rows.Count = 1 Then
                                        iID = ds.Tables(0).Rows(0).Item(0)
                                        gCompanyID = iID
                                    End If
                                Else
                                    MsgBox("Company Information did not save", MsgBoxStyle.OkOnly, "Error - Saving Data")
                                End If
                            Else
                                ' Shown when the default type lookup does not return exactly one
                                ' row, in which case nothing is inserted.
                                MsgBox("Default Address Type does not exists", MsgBoxStyle.OkOnly, "Dafault Address Type")
                            End If
                        End If
                End Select
            Case "Addresses"
                Dim sCommand As String = e.Item.Text
                Select Case sCommand
                    Case "Insert"
                        ' 0 is the value set here for a new address before the editor opens.
                        gAddressID = 0
                        Dim frm As System.Windows.Forms.Form
                        frm = New frmAddressEdit
                        frm.ShowDialog()
                        PopulateAddressGrid(gCompanyID)
                    Case "Update"
                        Dim iID As Object
                        Try
                            ' If no row is active, ActiveRow is Nothing and the property access
                            ' throws. The Catch then sets 0, so with no selection Update leaves
                            ' gAddressID at 0 exactly as Insert does.
                            If dgAddresses.ActiveRow.Cells(0).Value IsNot Nothing Then
                                iID = dgAddresses.ActiveRow.Cells(0).Value
                                gAddressID = iID
                            Else
                                gAddressID = 0
                            End If
                        Catch ex As Exception
                            gAddressID = 0
                        End Try
                        Dim frm As System.Windows.Forms.Form
                        frm = New frmAddressEdit
                        frm.ShowDialog()
                        ' Refreshes the grid after the modal editor closes, whatever happened in
                        ' it.
                        PopulateAddressGrid(gCompanyID)
                    Case "Delete"
                        Dim lmsg As Object = MsgBox("Are you sure you want to delete company address?", MsgBoxStyle.YesNo, "Delete Data")
                End Select
            Case "Contacts"
                Dim sCommand As String = e.Item.Text
                Select Case sCommand
                    Case "Insert"
                        ' Sets 0 for a new contact before frmContactEdit opens.
                        gContactID = 0
                        Dim frm As System.Windows.Forms.Form
                        frm = New frmContactEdit
                        frm.ShowDialog()
                        PopulateContactGrid(gCompanyID)
                    Case "Update"
                        Dim iID As Object
                        Try
                            ' As with addresses, a missing active row throws and falls to the
                            ' Catch, which leaves gContactID at 0.
                            If dgContacts.ActiveRow.Cells(0).Value IsNot Nothing Then
                                iID = dgContacts.ActiveRow.Cells(0).Value
                                gContactID = iID
                            Else
                                gContactID = 0
                            End If
                        Catch ex As Exception
                            gContactID = 0
                        End Try
                        Dim frm As System.Windows.Forms.Form
                        frm = New frmContactEdit
                        frm.ShowDialog()
                        PopulateContactGrid(gCompanyID)
                    Case "Delete"
                        Dim lmsg As Object = MsgBox("Are you sure you want to delete company contact?", MsgBoxStyle.YesNo, "Delete Data")
                        ' Only a Yes answer reaches the status call.
                        Select Case lmsg
                            Case MsgBoxResult.Yes
                                Dim iID As Object
                                Try
                                    ' With no active row, the exception is swallowed and no
                                    ' contact is changed.
                                    If dgContacts.ActiveRow.Cells(0).Value IsNot Nothing Then
                                        iID = dgContacts.ActiveRow.Cells(0).Value
                                        gContactID = iID
                                        ' Passes the selected contact's ID with False to
                                        ' ContactUpdateStatus.
                                        clsDatabaseFunctions.ContactUpdateStatus(iID, False)
                                    End If
                                Catch ex As Exception

                                End Try
                        End Select

                        ' Reloads the contact grid whether the user answered Yes or No.
                        PopulateContactGrid(gCompanyID)
                End Select
                ' Sits after the inner Select, so gContactPicture is cleared after every click in
                ' the Contacts group, including captions that match no case.
                gContactPicture = Nothing
        End Select
    End Sub
End Class
