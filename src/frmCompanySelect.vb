''' <summary>
''' Lets the user search companies by code, name, type and active flag, pick one, and see and edit
''' its staff. A search fills the company grid dg, and clicking a company row stores its ID in
''' intCoID, which drives the staff grid dgEmployee. The form passes data to the edit forms and its
''' caller only through ApplicationVariables. gCompanyType picks the fixed type on load, and
''' gCompanyTypeID, gCompanyID and gContactID are set before a modal editor opens. gCompanyID holds
''' the chosen company when "Select" closes the form, and after each explorer bar command the
''' company grid is searched again.
''' </summary>
Public Class frmCompanySelect

#Region "Page Variable"
    ''' <summary>
    ''' Company ID of the row last clicked in dg. It stays 0 until a row is clicked, and
    ''' PopulateDGEmployee reads it on every reload of the staff grid.
    ''' </summary>
    Private intCoID As Integer
#End Region

#Region "Populate Procedure"
    ''' <summary>
    ''' Called by the search button, on load and after each explorer bar command, always with the
    ''' current values of the filter controls.
    ''' </summary>
    Private Sub PopulateDG(ByVal strCode As String, ByVal strName As String, ByVal strType As String, ByVal blnIsActive As Boolean)
        Dim ds As DataSet = clsDatabaseFunctions.CompanyGetDataset(strCode, strName, strType, blnIsActive, True)
        dg.DataSource = ds
        dg.DataBind()
    End Sub

    Private Sub PopulateDGEmployee()

        ' On failure the staff grid is cleared and the user is told.
        Try
            Dim ds As DataSet = clsDatabaseFunctions.ContactForCompanyGetDataset(intCoID)

            dgEmployee.DataSource = ds
            dgEmployee.DataBind()
        Catch ex As Exception
            dgEmployee.DataSource = Nothing
            MsgBox("Unable to load contacts for the selected company." & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "Contacts")
        End Try

    End Sub

    Private Sub dg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dg.Click
        Try
            ' Cell 0 is the company ID column hidden in dg_InitializeLayout, and its value is
            ' converted to Integer on assignment. If that conversion fails, the staff grid is not
            ' reloaded.
            Me.intCoID = dg.ActiveRow.Cells(0).Value()
            PopulateDGEmployee()
        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "Grid Initialization"
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout
        dg.DisplayLayout.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)

        ' These indexes follow the column order of the dataset from CompanyGetDataset, so a change
        ' in that order would put these captions, widths and hidden flags on other columns.
        dg.DisplayLayout.Bands(0).Columns(0).Hidden = True

        dg.DisplayLayout.Bands(0).Columns(1).Width = 100
        dg.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Code"

        dg.DisplayLayout.Bands(0).Columns(2).Width = 100
        dg.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Name"

        dg.DisplayLayout.Bands(0).Columns(3).Width = 100
        dg.DisplayLayout.Bands(0).Columns(3).Header.Caption = "ABN"

        dg.DisplayLayout.Bands(0).Columns(4).Hidden = True
        dg.DisplayLayout.Bands(0).Columns(5).Hidden = True

        dg.DisplayLayout.Bands(0).Columns(6).Width = 100
        dg.DisplayLayout.Bands(0).Columns(6).Header.Caption = "Note"

        dg.DisplayLayout.Bands(0).Columns(7).Hidden = True

        dg.DisplayLayout.Bands(0).Columns(8).Header.Caption = "Web Site"
    End Sub

    Private Sub dgEmployee_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgEmployee.DoubleClick
        Try
            ' A double click with no active row does nothing.
            If dgEmployee.ActiveRow Is Nothing Then Exit Sub
            Dim intContactID As Integer = dgEmployee.ActiveRow.Cells(0).Value
            ' frmContactEdit gets the contact to edit only through gContactID, so it must be set
            ' before the form is created and shown.
            ApplicationVariables.gContactID = intContactID
            Dim frmEmployee As New frmContactEdit
            frmEmployee.ShowDialog()
            ' After the modal editor closes, the staff list for intCoID is reloaded so any edits
            ' appear.
            PopulateDGEmployee()
        Catch ex As Exception
            MsgBox("Unable to edit the selected contact." & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "Contacts")
        End Try
    End Sub

    Private Sub dgEmployee_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgEmployee.InitializeLayout
        dgEmployee.DisplayLayout.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)

        dgEmployee.DisplayLayout.Bands(0).Columns(0).Hidden = True

        dgEmployee.DisplayLayout.Bands(0).Columns(1).Header.Caption = "First Name"
        dgEmployee.DisplayLayout.Bands(0).Columns(1).Width = 100

        dgEmployee.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Last Name"
        dgEmployee.DisplayLayout.Bands(0).Columns(2).Width = 100

        dgEmployee.DisplayLayout.Bands(0).Columns(3).Header.Caption = "Department"
        dgEmployee.DisplayLayout.Bands(0).Columns(3).Width = 100

        dgEmployee.DisplayLayout.Bands(0).Columns(4).Header.Caption = "Phone"
        dgEmployee.DisplayLayout.Bands(0).Columns(4).Width = 100

        dgEmployee.DisplayLayout.Bands(0).Columns(5).Header.Caption = "Mobile"
        dgEmployee.DisplayLayout.Bands(0).Columns(5).Width = 100

        dgEmployee.DisplayLayout.Bands(0).Columns(6).Header.Caption = "Email"

    End Sub

#End Region

#Region "Populate Combo"
    Private Sub PopulateCombo()
        Dim ds As New ValtatiaGeneric.xCompanyTypesDataSet
        Dim da As New ValtatiaGeneric.xCompanyTypesDataAdapter

        da.Fill(ds)
        cmbTypes.DataSource = ds
        ' The combo shows type names, but its Value is the CompanyTypeID. That is the value set on
        ' load and copied into gCompanyTypeID.
        cmbTypes.DisplayMember = "CompanyTypeName"
        cmbTypes.ValueMember = "CompanyTypeID"
        cmbTypes.DataBind()

    End Sub
    Private Sub cmbTypes_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbTypes.InitializeLayout
        cmbTypes.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbTypes.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Company Type"
        cmbTypes.DisplayLayout.Bands(0).Columns(1).Width = 200

    End Sub

#End Region

#Region "Button Search Click"
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' The type filter is sent as the combo's display text, not its ID value.
        PopulateDG(txtCode.Text, txtName.Text, cmbTypes.Text, chkIsActive.Checked)
    End Sub
#End Region

#Region "Explorer Bar Initialization"

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        ' Copied before every command so an edit form opened by Insert or Update sees the form's
        ' current company type.
        ApplicationVariables.gCompanyTypeID = cmbTypes.Value

        Select Case e.Item.Text
            Case "Insert"
                ' Reset to 0 before the edit form opens for an insert, so no earlier selected ID
                ' is carried in.
                ApplicationVariables.gCompanyID = 0


                Dim frmCompany As New frmCompanyEdit

                frmCompany.ShowDialog()

            Case "Update"
                ' Update needs a selected row with a value in its hidden first cell. Otherwise
                ' only the message is shown and no edit form opens.
                If dg.ActiveRow Is Nothing OrElse dg.ActiveRow.Cells(0).Value Is Nothing Then
                    MsgBox("Need to select record to update.", MsgBoxStyle.OkCancel, "No Record Selected")
                Else
                    Dim strTempCompanyID As Object = dg.ActiveRow.Cells(0).Value
                    Try
                        ' If the cell value cannot be assigned to gCompanyID, it is set to Nothing
                        ' instead.
                        ApplicationVariables.gCompanyID = strTempCompanyID
                    Catch ex As Exception
                        ApplicationVariables.gCompanyID = Nothing
                    End Try


                    Dim frmCompany As New frmCompanyEdit

                    frmCompany.ShowDialog()
                End If

            Case "Select"
                ' With no usable selection, Select leaves the form open and gCompanyID unchanged.
                If dg.ActiveRow IsNot Nothing AndAlso Not dg.ActiveRow.Cells(0).Value Is Nothing Then


                    Dim strTempCompanyID As Object

                    Try
                        strTempCompanyID = dg.ActiveRow.Cells(0).Value
                        ApplicationVariables.gCompanyID = strTempCompanyID
                    Catch ex As Exception
                        ApplicationVariables.gCompanyID = Nothing
                    End Try

                    ' The caller reads the chosen company from gCompanyID after this form closes.
                    Me.Close()
                End If
            Case "Exit"
                Me.Close()
            Case Else

        End Select

        ' Runs after every command, so a company added or changed in the edit dialog shows in the
        ' grid once the dialog closes.
        PopulateDG(txtCode.Text, txtName.Text, cmbTypes.Text, chkIsActive.Checked)

    End Sub

#End Region

#Region "Form Load"
    Private Sub frmCompanySelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        chkIsActive.Checked = True

        ' The combo must be bound before its Value is set below, because the Value is matched
        ' against the bound CompanyTypeID rows.
        Me.PopulateCombo()

        ' For any other gCompanyType the combo keeps the value it has after binding.
        Select Case ApplicationVariables.gCompanyType
            Case "Employees"
                Me.cmbTypes.Value = 3
            Case "Suppliers"
                Me.cmbTypes.Value = 4
            Case "Customers"
                Me.cmbTypes.Value = 2
            Case Else
        End Select

        ' Disabled so the user cannot change the type chosen by the caller. Searches still use
        ' whatever type the combo shows.
        Me.cmbTypes.Enabled = False

        ' The first search runs with only active companies and the preset type.
        PopulateDG(txtCode.Text, txtName.Text, cmbTypes.Text, chkIsActive.Checked)

    End Sub

#End Region

End Class
