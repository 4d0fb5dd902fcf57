''' <summary>
''' Shows a searchable grid of companies, filtered by code, name, type and active flag, and a second
''' grid of the contacts for the company last clicked. On load, ApplicationVariables.gCompanyType
''' fixes the type filter and locks the type combo, then the company grid is filled. Clicking a
''' company row stores its ID in intCoID, and PopulateDGEmployee reads that ID to fill the contact
''' grid. Edit forms open modally after the record ID is written to a shared ApplicationVariables
''' field, and the affected grid is reloaded once the form closes. Explorer bar items also insert,
''' update and deactivate companies and run employee, customer or supplier imports.
''' </summary>
Public Class frmCompanyView

#Region "Declarations"

    ''' <summary>
    ''' Holds the company ID from the last clicked row in dg. Only dg_Click writes it and
    ''' PopulateDGEmployee reads it, so it stays 0 until a row has been clicked.
    ''' </summary>
    Private intCoID As Integer

#End Region

#Region "Populate"

    ''' <summary>
    ''' The type filter passed in is the combo's display text, not its ID value. Binding the
    ''' returned DataSet is what raises dg_InitializeLayout.
    ''' </summary>
    Private Sub PopulateDG(ByVal strCode As String, ByVal strName As String, ByVal strType As String, ByVal blnIsActive As Boolean)

        Dim ds As DataSet

        ds = clsDatabaseFunctions.CompanyGetDataset(strCode, strName, strType, blnIsActive, True)
        dg.DataSource = ds
        dg.DataBind()

    End Sub

    ''' <summary>
    ''' Passes intCoID to the query as a string. Any failure is shown in a message box titled
    ''' Contacts instead of being raised, and the contact grid keeps its previous rows.
    ''' </summary>
    Private Sub PopulateDGEmployee()

        Try
            Dim ds As DataSet

            ds = clsDatabaseFunctions.ContactForCompanyGetDataset(CStr(intCoID))

            dgEmployee.DataSource = ds
            dgEmployee.DataBind()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Contacts")
        End Try

    End Sub

#End Region

#Region "Grid Click"

    ''' <summary>
    ''' The first cell of the active row is taken as the company ID. If no row is active or CInt
    ''' fails, the exception is dropped, so intCoID and the contact grid stay as they were.
    ''' </summary>
    Private Sub dg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dg.Click

        Try
            intCoID = CInt(dg.ActiveRow.Cells(0).Value)
            PopulateDGEmployee()
        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region "Grid Layout"

    ''' <summary>
    ''' Columns are looked up by key here, so these keys must match the column names in the DataSet
    ''' from CompanyGetDataset.
    ''' </summary>
    Private Sub dg_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dg.InitializeLayout

        'set grid layout
        dg.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched

        'set column widths
        dg.DisplayLayout.Bands(0).Columns("CompanyID").Hidden = True
        ' After this setup only Code, Name, Note, Web Site and Email stay visible, and all other
        ' listed columns are hidden.
        dg.DisplayLayout.Bands(0).Columns("CompanyCode").Width = 100
        dg.DisplayLayout.Bands(0).Columns("CompanyCode").Header.Caption = "Code"
        dg.DisplayLayout.Bands(0).Columns("CompanyName").Width = 350
        dg.DisplayLayout.Bands(0).Columns("CompanyName").Header.Caption = "Name"
        dg.DisplayLayout.Bands(0).Columns("CompanyABN").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("CompanyDate").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("CompanyIsActive").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("CompanyNote").Header.Caption = "Note"
        dg.DisplayLayout.Bands(0).Columns("CompanyNote").Width = 200
        dg.DisplayLayout.Bands(0).Columns("CompanyTypeName").Hidden = True
        dg.DisplayLayout.Bands(0).Columns("CompanyWebsite").Header.Caption = "Web Site"
        dg.DisplayLayout.Bands(0).Columns("CompanyWebsite").Width = 200
        dg.DisplayLayout.Bands(0).Columns("CompanyEmail").Header.Caption = "Email"
        dg.DisplayLayout.Bands(0).Columns("CompanyEmail").Width = 200

    End Sub

    ''' <summary>
    ''' Stores the contact's first cell in the shared gContactID, opens frmContactEdit modally and
    ''' disposes it once it closes. It then reloads the contacts for the same intCoID, so any edits
    ''' show up.
    ''' </summary>
    Private Sub dgEmployee_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgEmployee.DoubleClick

        Try
            Dim int As Integer
            Dim frmView As Form
            ' A double click with no active row, for example on empty grid space, does nothing.
            If dgEmployee.ActiveRow Is Nothing Then Exit Sub
            int = CInt(dgEmployee.ActiveRow.Cells(0).Value)
            ApplicationVariables.gContactID = int
            frmView = New frmContactEdit
            frmView.ShowDialog()
            frmView.Dispose()
            PopulateDGEmployee()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Contact")
        End Try

    End Sub


    ''' <summary>
    ''' Columns are addressed by position, so the column order from ContactForCompanyGetDataset
    ''' decides the headers. For example, column 1 becomes "First Name" and column 0, the value read
    ''' on double click, is hidden.
    ''' </summary>
    Private Sub dgEmployee_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgEmployee.InitializeLayout

        'set grid layout
        dgEmployee.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched

        'set column widths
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

    ''' <summary>
    ''' Fills a typed dataset through its adapter and binds it. CompanyTypeID becomes the combo's
    ''' Value, which Load sets, and CompanyTypeName is the text that searches filter on.
    ''' </summary>
    Private Sub PopulateCombo()

        Dim objDataSet As New ValtatiaGeneric.xCompanyTypesDataSet
        Dim objDataAdp As New ValtatiaGeneric.xCompanyTypesDataAdapter

        objDataAdp.Fill(objDataSet)
        cmbTypes.DataSource = objDataSet
        cmbTypes.DisplayMember = "CompanyTypeName"
        cmbTypes.ValueMember = "CompanyTypeID"
        cmbTypes.DataBind()

    End Sub

    ''' <summary>
    ''' Hides column 0 and labels column 1 as the type name.
    ''' </summary>
    Private Sub cmbTypes_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbTypes.InitializeLayout

        'set column widths
        cmbTypes.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbTypes.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Company Type"
        cmbTypes.DisplayLayout.Bands(0).Columns(1).Width = 200

    End Sub

#End Region

#Region "Form Load"

    Private Sub frmCompaniesView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        chkIsActive.Checked = True

        ' The combo is filled before its Value is set below, so that value can match a bound row.
        PopulateCombo()

        Dim strType As String

        strType = ApplicationVariables.gCompanyType

        ' Each known type sets a fixed combo value and leaves only the matching import item
        ' visible in group 1. For example, "Suppliers" sets value 4 and shows only the Suppliers
        ' item. Any other string leaves the combo and the items untouched.
        Select Case strType

            Case "Employees"
                cmbTypes.Value = 3
                UltraExplorerBar2.Groups(1).Items("Employees").Visible = True
                UltraExplorerBar2.Groups(1).Items("Suppliers").Visible = False
                UltraExplorerBar2.Groups(1).Items("Customers").Visible = False

            Case "Suppliers"
                cmbTypes.Value = 4
                UltraExplorerBar2.Groups(1).Items("Employees").Visible = False
                UltraExplorerBar2.Groups(1).Items("Suppliers").Visible = True
                UltraExplorerBar2.Groups(1).Items("Customers").Visible = False
            Case "Customers"
                cmbTypes.Value = 2
                UltraExplorerBar2.Groups(1).Items("Employees").Visible = False
                UltraExplorerBar2.Groups(1).Items("Suppliers").Visible = False
                UltraExplorerBar2.Groups(1).Items("Customers").Visible = True
            Case Else

        End Select

        ' Disabling the combo keeps the type filter fixed for the life of the form.
        cmbTypes.Enabled = False
        PopulateDG(txtCode.Text, txtName.Text, cmbTypes.Text, chkIsActive.Checked)


    End Sub

#End Region

#Region "Button Click"

    ''' <summary>
    ''' Runs the query again with the current code, name, type text and active flag.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        PopulateDG(txtCode.Text, txtName.Text, cmbTypes.Text, chkIsActive.Checked)
    End Sub

    Private Sub UltraExplorerBar2_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar2.ItemClick

        ' The combo value is copied to gCompanyTypeID before any branch runs, so every action sees
        ' the fixed type.
        ApplicationVariables.gCompanyTypeID = CInt(cmbTypes.Value)

        Select Case e.Item.Text
            Case "Insert"

                ' An ID of 0 is the value passed for a new company.
                ApplicationVariables.gCompanyID = 0
                Dim frmView As New frmCompanyEdit()
                frmView.ShowDialog()
                frmView.Dispose()

            Case "Update"

                ' Update needs an active row with a non-null first cell. If CInt fails, gCompanyID
                ' falls back to 0.
                If dg.ActiveRow IsNot Nothing AndAlso Not dg.ActiveRow.Cells(0).Value Is Nothing Then
                    Dim objID As Object
                    objID = dg.ActiveRow.Cells(0).Value
                    Try
                        ApplicationVariables.gCompanyID = CInt(objID)
                    Catch ex As Exception
                        ApplicationVariables.gCompanyID = 0
                    End Try
                    Dim frmView As New frmCompanyEdit()
                    frmView.ShowDialog()
                    frmView.Dispose()
                Else
                    MsgBox("Need to select record to update.", MsgBoxStyle.OkCancel, "No Record Selected")
                End If

            Case "Delete"
                ' Calls CompanyChangeStatus with False to mark the company inactive, not to remove
                ' it. This happens only when OK is chosen and a row with an ID is selected.
                ' Cancel, or OK with no row selected, changes nothing.
                Dim DialogResult, objID As Object

                ' Display the message box with the specified text, caption, and style.
                DialogResult = MsgBox("Are you sure you want to make company inactive?", MsgBoxStyle.OkCancel, "Change Status")

                Select Case DialogResult
                    Case MsgBoxResult.Ok
                        If dg.ActiveRow IsNot Nothing AndAlso Not dg.ActiveRow.Cells(0).Value Is Nothing Then

                            objID = dg.ActiveRow.Cells(0).Value
                            clsDatabaseFunctions.CompanyChangeStatus(CInt(objID), False)

                        End If

                End Select

            Case "Employees"

                ' DoEvents lets the label repaint before the import runs on the UI thread. The
                ' same sequence is used for customers and suppliers below.
                lblMsg.Text = "Please Wait Importing Data..."
                Application.DoEvents()
                Dim dl As New clsMYOB
                dl.ImportEmployees()
                lblMsg.Text = "Data Import Complete..."

            Case "Customers"

                lblMsg.Text = "Please Wait Importing Data..."
                Application.DoEvents()
                Dim dl As New clsMYOB
                dl.ImportCustomers()
                lblMsg.Text = "Data Import Complete..."

            Case "Suppliers"

                lblMsg.Text = "Please Wait Importing Data..."
                Application.DoEvents()
                Dim dl As New clsMYOB
                dl.ImportSuppliers()
                lblMsg.Text = "Data Import Complete..."

            Case Else

        End Select

        ' The company grid is reloaded after every item click, including unknown items and
        ' cancelled deletes.
        PopulateDG(txtCode.Text, txtName.Text, cmbTypes.Text, chkIsActive.Checked)

    End Sub

#End Region

End Class
