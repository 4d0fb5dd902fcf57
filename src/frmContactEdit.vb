' Edits one contact in a dialog, driven by the shared globals gContactID and gCompanyID, which are
' set before the form opens. On load it binds the salutation and department combos, fills the
' fields from the stored row when gContactID is nonzero, and loads the attachment grid. It shows
' the procedures tab when the company's CompanyTypeID is 3 and hides it otherwise. Saving runs
' CheckData and then updates or inserts; after an insert it looks the new ID back up by company
' and code. The attachment, picture, department and procedure buttons each write to the database
' straight away and then rebind their grid or combo.
Imports ValtatiaBusinessLogic.clsDatabaseFunctions
Imports ValtatiaBusinessLogic.ApplicationVariables
Imports Infragistics.Win.UltraWinGrid
Imports ValtatiaBusinessLogic.clsGeneralMethods
Imports System.Configuration
Imports System.IO
Imports ValtatiaGeneric

Public Class frmContactEdit

#Region "Department Combo"
    ''' <summary>
    ''' Rebinds the combo to every department returned with empty filters, so a newly added
    ''' department appears. The selection is set only for a positive ID; passing 0 leaves the value
    ''' as the binding leaves it.
    ''' </summary>
    Private Sub PoplulateDepartment(ByVal intID As Integer)
        Dim dstData As DataSet
        dstData = DepartmentGetDataset("", "", True)
        cmbDepartment.DataSource = dstData
        cmbDepartment.DisplayMember = "DepartmentName"
        cmbDepartment.ValueMember = "DepartmentID"
        cmbDepartment.DataBind()
        If intID > 0 Then
            cmbDepartment.Value = intID
        End If
    End Sub
    ''' <summary>
    ''' Columns are addressed by position, so this relies on the department dataset's column order:
    ''' 0 and 3 are hidden, 1 shows as Code and 2 as Name.
    ''' </summary>
    Private Sub cmbDepartment_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbDepartment.InitializeLayout
        cmbDepartment.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbDepartment.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Code"
        cmbDepartment.DisplayLayout.Bands(0).Columns(1).Width = 100
        cmbDepartment.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Name"
        cmbDepartment.DisplayLayout.Bands(0).Columns(2).Width = 200
        cmbDepartment.DisplayLayout.Bands(0).Columns(3).Hidden = True

    End Sub
#End Region
#Region "Salutation Combo"
    ''' <summary>
    ''' The combo stores SalutationID and displays SalutationName, so the Value assigned from the
    ''' contact row must be an ID.
    ''' </summary>
    Private Sub PoplulateSalutation()
        Dim dstData As DataSet
        dstData = SalutationGetDataset("")
        cmbSalutation.DataSource = dstData
        cmbSalutation.DisplayMember = "SalutationName"
        cmbSalutation.ValueMember = "SalutationID"
        cmbSalutation.DataBind()
    End Sub

    Private Sub cmbSalutation_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbSalutation.InitializeLayout
        cmbSalutation.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbSalutation.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Salutations"
        cmbSalutation.DisplayLayout.Bands(0).Columns(1).Width = 250
    End Sub

#End Region
#Region "Attachment Grid"
    ''' <summary>
    ''' An ID of 0 leaves the grid untouched, so a new contact shows no attachments until it is
    ''' saved. Load errors are reported in a message box and are not rethrown.
    ''' </summary>
    Private Sub PopulateDataGrid(ByVal intID As Integer)
        If intID = 0 Then
        Else
            Dim ds As New sAttachmentDataSet
            Dim da As New sAttachmentDataAdapter
            Try
                da.Fill(ds, intID)
                dgAttachments.DataSource = ds.Tables(0)
            Catch ex As Exception
                MessageBox.Show("Error Populating grid" & ex.Message)
            End Try
        End If
    End Sub

    Private Sub dgAttachments_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgAttachments.InitializeLayout
        dgAttachments.DisplayLayout.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)
        'Hide Code
        dgAttachments.DisplayLayout.Bands(0).Columns(0).Hidden = True
        dgAttachments.DisplayLayout.Bands(0).Columns(1).Header.Caption = "File Path"
        dgAttachments.DisplayLayout.Bands(0).Columns(2).Width = 150
        dgAttachments.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Type"
    End Sub
#End Region

    ''' <summary>
    ''' Checks run in a fixed order: salutation, code, duplicate code, first name, last name,
    ''' department. The first failure shows its message and returns False, so only one problem is
    ''' reported per save attempt.
    ''' </summary>
    Private Function CheckData() As Boolean
        Dim dstContacts As DataSet
        If cmbSalutation.Value Is Nothing Then
            MessageBox.Show("Error need to select a salutation. Make sure all fields in red are filled in", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        ElseIf String.IsNullOrEmpty(Me.txtCode.Text) Then
            MessageBox.Show("Error need to fill in contact code. Make sure all fields in red are filled in", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Else
            ' The duplicate check applies only to new contacts, so an existing contact can keep
            ' its own code. For example, a new contact with code "ABC" in a company that already
            ' has an "ABC" row is rejected.
            If gContactID <= 0 Then
                dstContacts = ContactGetDataset(gCompanyID, Me.txtCode.Text, "", "")
                If dstContacts.Tables(0).Rows.Count > 0 Then
                    MessageBox.Show("Error contact code already exist.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                End If
            End If
            If String.IsNullOrEmpty(Me.txtFirstName.Text) Then
                MessageBox.Show("Error need to fill in contact first name. Make sure all fields in red are filled in", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            If String.IsNullOrEmpty(Me.txtLastName.Text) Then
                MessageBox.Show("Error need to fill in contact last name. Make sure all fields in red are filled in", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            If cmbDepartment.Value Is Nothing Then
                MessageBox.Show("Error need to select a department. Make sure all fields in red are filled in", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
            Return True
        End If
    End Function
    ''' <summary>
    ''' Reads row 0 of the contact by column position 1 to 16, except CompanyID, which is read by
    ''' name. A failed conversion at any field jumps to the catch and skips the remaining fields,
    ''' the picture and the attachment reload.
    ''' </summary>
    Private Sub PopulateForm(ByVal intCoID As Integer, ByVal intContactID As Integer)

        If intContactID = 0 Then
        Else

            Dim ds As New xContactsDataSet
            Dim da As New xContactsDataAdapter
            Try
                da.Fill(ds, intContactID)
                Me.txtCode.Text = ds.Tables(0).Rows(0).Item(1)
                Me.txtPosition.Text = ds.Tables(0).Rows(0).Item(2)
                Me.txtFirstName.Text = ds.Tables(0).Rows(0).Item(3)
                Me.txtLastName.Text = ds.Tables(0).Rows(0).Item(4)
                Me.txtInitials.Text = ds.Tables(0).Rows(0).Item(5)
                Me.txtPhone1.Text = ds.Tables(0).Rows(0).Item(6)
                Me.txtPhone2.Text = ds.Tables(0).Rows(0).Item(7)
                Me.txtMobile.Text = ds.Tables(0).Rows(0).Item(8)
                Me.txtFax.Text = ds.Tables(0).Rows(0).Item(9)
                Me.txtEmail.Text = ds.Tables(0).Rows(0).Item(10)
                Me.txtNote.Text = ds.Tables(0).Rows(0).Item(11)
                Me.chkIsActive.Checked = ds.Tables(0).Rows(0).Item(12)
                Me.cmbSalutation.Value = ds.Tables(0).Rows(0).Item(13)
                ' Overwrites the shared company ID with the contact's own company. The later
                ' company-type lookup and the save both use this value.
                gCompanyID = ds.Tables(0).Rows(0)("CompanyID")
                Me.cmbDepartment.Value = ds.Tables(0).Rows(0).Item(15)
                ' The stored bytes are kept in the global so a save without a new picture writes
                ' the same image back.
                gContactPicture = ds.Tables(0).Rows(0).Item(16)
                pbPicture.Image = GetImageFromByteArray(gContactPicture)
                PopulateDataGrid(intContactID)
            Catch ex As Exception
                MessageBox.Show("Populateform failed :" & ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The order matters here. The active box defaults to checked before PopulateForm, so a new
    ''' contact starts active. Both combos are bound before PopulateForm assigns their values, so
    ''' the IDs can match rows.
    ''' </summary>
    Private Sub frmContactEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        chkIsActive.Checked = True
        PoplulateSalutation()
        PoplulateDepartment(0)
        PopulateForm(gCompanyID, gContactID)
        ' The attachment dialogs read this shared foreign ID, so it must match the contact being
        ' edited.
        gAttachmentForiegnID = gContactID
        PopulateDataGrid(gContactID)
        ' The attachment tabs stay hidden for an unsaved contact because attachments need a
        ' contact ID. btnSaveExit shows them again.
        If gContactID = 0 Then
            Me.UltraTabControl1.Tabs(1).Visible = False
            Me.UltraTabControl1.Tabs(2).Visible = False
        End If
        ' Any failure here, such as no company row for gCompanyID, is silently ignored. Tab 3 then
        ' keeps the visibility it had before this block.
        Try
            Dim ds As New xCompaniesDataSet
            Dim da As New xCompaniesDataAdapter
            da.Fill(ds, gCompanyID)

            If ds.Tables(0).Rows(0).Item("CompanyTypeID") <> 3 Then
                Me.UltraTabControl1.Tabs(3).Visible = False
            Else
                Me.UltraTabControl1.Tabs(3).Visible = True
                ' The procedure combo must be bound before the grid, because the grid's layout
                ' handler uses cmbProcedures as a value list.
                PopulatecmbProcedures()
                PopulatedgProcedures(gContactID)
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns the ID in column 0 when exactly one contact in the company has this code. No match,
    ''' or more than one, returns 0.
    ''' </summary>
    Private Function ValidateData(ByVal intCoID As Integer, ByVal strCode As String) As Integer
        ValidateData = 0
        Dim dstContact As DataSet
        dstContact = ContactGetDataset(intCoID, strCode, "", "")
        If dstContact.Tables(0).Rows.Count = 1 Then
            ValidateData = dstContact.Tables(0).Rows(0).Item(0)
        Else
            ValidateData = 0
        End If

    End Function
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Nothing happens unless CheckData passes. An existing contact is updated by its ID. A new one
    ''' is updated only if the code lookup finds a row, and inserted otherwise.
    ''' </summary>
    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Dim intID As Integer
        Dim strImagePath As String
        If CheckData() = True Then
            If gContactID > 0 Then
                intID = gContactID
            Else
                intID = ValidateData(gCompanyID, Me.txtCode.Text)
            End If
            ' A contact with no picture gets a default image: the DefaultPicturePath file from app
            ' settings if it exists, or else cross.jpg in the startup folder.
            If gContactPicture Is Nothing Then
                If IO.File.Exists(ConfigurationManager.AppSettings("DefaultPicturePath")) Then
                    strImagePath = ConfigurationManager.AppSettings("DefaultPicturePath")
                Else
                    strImagePath = System.Windows.Forms.Application.StartupPath & "\cross.jpg"
                End If
                gContactPicture = ReadImageToByteArray(strImagePath)
            End If
            If intID > 0 Then
                Call ContactUpdate(intID, Me.txtCode.Text, Me.txtPosition.Text, Me.txtFirstName.Text _
                , Me.txtLastName.Text, Me.txtInitials.Text, Me.txtPhone1.Text, Me.txtPhone2.Text _
                , Me.txtMobile.Text, Me.txtFax.Text, Me.txtEmail.Text, Me.txtNote.Text, Me.chkIsActive.Checked _
                , Me.cmbSalutation.Value, gCompanyID, Me.cmbDepartment.Value, gContactPicture)
            Else
                Call ContactInsert(Me.txtCode.Text, Me.txtPosition.Text, Me.txtFirstName.Text _
                , Me.txtLastName.Text, Me.txtInitials.Text, Me.txtPhone1.Text, Me.txtPhone2.Text _
                , Me.txtMobile.Text, Me.txtFax.Text, Me.txtEmail.Text, Me.txtNote.Text, Me.chkIsActive.Checked _
                , Me.cmbSalutation.Value, gCompanyID, Me.cmbDepartment.Value, gContactPicture)
                ' The insert call returns no ID, so the new contact is found again by company and
                ' code. If the lookup does not find exactly one row, gContactID stays 0.
                gContactID = ValidateData(gCompanyID, Me.txtCode.Text)
                gAttachmentForiegnID = gContactID
            End If


            ' The attachment tabs are shown after every successful save, whether it was an insert
            ' or an update.
            Me.UltraTabControl1.Tabs(1).Visible = True
            Me.UltraTabControl1.Tabs(2).Visible = True
            Me.lblMsg.Text = "Contact Saved"
        End If

    End Sub

    ''' <summary>
    ''' Opens the salutation editor modally, then rebinds the combo so any salutation added there
    ''' can be picked right away.
    ''' </summary>
    Private Sub btnSalutation_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim objForm As New frmSalutationEdit
        objForm.ShowDialog()
        PoplulateSalutation()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' Sets the shared attachment ID to 0 before the modal dialog opens. The grid is reloaded
        ' after the dialog closes.
        gAttachmentID = 0
        Dim objforum As New frmAttachmentEdit
        objforum.ShowDialog()
        PopulateDataGrid(gContactID)
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Dim intId As Integer = 0
        ' With no active row the property access throws, and intId falls back to 0, the same value
        ' the Add button uses.
        Try
            intId = dgAttachments.ActiveRow.Cells(0).Value
        Catch ex As Exception
            intId = 0
        End Try
        gAttachmentID = intId
        Dim objforum As New frmAttachmentEdit
        objforum.ShowDialog()
        PopulateDataGrid(gContactID)
    End Sub

    ''' <summary>
    ''' Deletes the file on disk first, using the path in column 3 of the attachment row, and then
    ''' deletes the database row through the adapter. If the file delete throws, the row is kept.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim ds As New xAttachmentDataSet
        Dim da As New xAttachmentDataAdapter
        Dim YesNoClick As Integer

        YesNoClick = MsgBox("Are you sure you want to delete attachment?", MsgBoxStyle.YesNo, "Delete Attachment")

        Select Case YesNoClick

            Case MsgBoxResult.Yes

                Try

                    ' delete record
                    Dim lngContactId As Integer = dgAttachments.ActiveRow.Cells.Item(0).Value
                    Dim dstAttachment As DataSet
                    dstAttachment = AttachmentGetDataset(lngContactId)
                    IO.File.Delete(dstAttachment.Tables(0).Rows(0).Item(3))
                    da.Fill(ds, lngContactId)
                    ds.xAttachment(0).Delete()
                    da.Update(ds)
                    Me.lblMsg.Text = "Attachment deleted"
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
                ' The grid is reloaded after a confirmed delete even if the delete failed.
                ' Answering No skips this.
                PopulateDataGrid(gContactID)

        End Select

    End Sub

    ''' <summary>
    ''' Copies the selected attachment into the default save folder and then repoints the attachment
    ''' row at the copy. For example, folder "D:\Docs" and file "C:\tmp\a.pdf" give "D:\Docs\a.pdf".
    ''' </summary>
    Private Sub btnToFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnToFile.Click

        Try
            Dim dstDefault As DataSet
            Dim strDefault, strFilePath, strDestPath As String
            dstDefault = DefaultGetDataset(gstrSavePath)
            strDefault = dstDefault.Tables(0).Rows(0).Item(2)
            strFilePath = dgAttachments.ActiveRow.Cells(1).Value
            strDestPath = strDefault + "\" + Path.GetFileName(strFilePath)
            ' File.Copy without the overwrite flag throws if the target already exists. The catch
            ' then skips the path update and the grid reload.
            File.Copy(strFilePath, strDestPath)
            AttachmentUpdateFileName(dgAttachments.ActiveRow.Cells(0).Value, strDestPath)
            Me.lblMsg.Text = "Files Copied to default location"
            PopulateDataGrid(gContactID)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The chosen picture is written to the database for gContactID at once, not on save, and is
    ''' then shown in pbPicture.
    ''' </summary>
    Private Sub btnAddPicture_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddPicture.Click
        Dim picReader As New System.Windows.Forms.OpenFileDialog
        Dim strFileName As String = ""
        Try
            With picReader
                .Title = "Add Picture"
                .InitialDirectory = "c:\"
                .Filter = "All files (*.*)|*.*|All files (*.*)|*.*"
                ' Both filter entries match every file, and FilterIndex is one-based, so 2 selects
                ' the second entry.
                .FilterIndex = 2
                .RestoreDirectory = True
                If .ShowDialog() = DialogResult.OK Then
                    strFileName = .FileName

                    gContactPicture = ReadImageToByteArray(strFileName)
                    ContactUpdatePicture(gContactID, gContactPicture)
                    pbPicture.Image = GetImageFromByteArray(gContactPicture)
                End If
            End With
        Catch ex As Exception
            MessageBox.Show("Error Saving picture " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the department editor, rebinds the combo to select the department ID left in the
    ''' shared global, and then resets that global to 0 so a later rebind does not reuse it.
    ''' </summary>
    Private Sub btnDepartment_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDepartment.Click
        Dim objForm As New frmDepartmentEdit
        objForm.ShowDialog()
        PoplulateDepartment(gDepartmentID)
        gDepartmentID = 0
    End Sub

    ''' <summary>
    ''' Works like the default-picture step in save, but writes straight to the database for
    ''' gContactID. Any error is swallowed.
    ''' </summary>
    Private Sub btnClearPicture_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearPicture.Click
        Try
            Dim strImagePath As String
            If IO.File.Exists(ConfigurationManager.AppSettings("DefaultPicturePath")) Then
                strImagePath = ConfigurationManager.AppSettings("DefaultPicturePath")
            Else
                strImagePath = System.Windows.Forms.Application.StartupPath & "\cross.jpg"
            End If
            gContactPicture = ReadImageToByteArray(strImagePath)
            ContactUpdatePicture(gContactID, gContactPicture)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Text typed into the department combo is treated as a department name. A match by name is
    ''' updated, and otherwise a new department is inserted. Either way the code is the first three
    ''' characters, for example "Finance" gives "Fin" and "HR" stays "HR".
    ''' </summary>
    Private Sub cmbDepartment_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDepartment.LostFocus
        Dim dstdepartment As DataSet
        If Not String.IsNullOrEmpty(cmbDepartment.Text) Then
            dstdepartment = DepartmentGetDataset("", cmbDepartment.Text, True)
            If dstdepartment.Tables(0).Rows.Count > 0 Then
                DepartmentUpdate(dstdepartment.Tables(0).Rows(0).Item(0), Mid(cmbDepartment.Text, 1, 3), cmbDepartment.Text)
            Else
                DepartmentInsert(Mid(cmbDepartment.Text, 1, 3), cmbDepartment.Text, True)
            End If
            ' Queries again by the derived code and the name to get the department's ID, then
            ' rebinds the combo with that department selected.
            dstdepartment = DepartmentGetDataset(Mid(cmbDepartment.Text, 1, 3), cmbDepartment.Text, True)
            PoplulateDepartment(dstdepartment.Tables(0).Rows(0).Item(0))
        End If
    End Sub

    ''' <summary>
    ''' Opens the procedure editor modally and then reloads this contact's procedure grid.
    ''' </summary>
    Private Sub btnAddProcedures_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddProcedures.Click
        Dim frm As New frmEmployeeProcedures
        frm.ShowDialog()
        PopulatedgProcedures(gContactID)
    End Sub

    ''' <summary>
    ''' The combo stores ProcedureID and shows ProcedureDescription. It also serves as the value
    ''' list for the procedures grid.
    ''' </summary>
    Private Sub PopulatecmbProcedures()
        Dim dstProcedure As DataSet
        dstProcedure = ProceduresGetDataset("")
        cmbProcedures.DataSource = dstProcedure
        cmbProcedures.ValueMember = "ProcedureID"
        cmbProcedures.DisplayMember = "ProcedureDescription"
        cmbProcedures.DataBind()
    End Sub

    Private Sub cmbProcedures_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbProcedures.InitializeLayout
        cmbProcedures.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbProcedures.DisplayLayout.Bands(0).Columns(1).Width = 200
    End Sub

    ''' <summary>
    ''' Binds the grid to the procedures stored for this contact. The Integer gContactID passed in
    ''' widens to Long.
    ''' </summary>
    Private Sub PopulatedgProcedures(ByVal lngContactID As Long)
        Dim dstProcedure As DataSet
        dstProcedure = EmployeeProceduresGetDataset(lngContactID)
        dgProcedures.DataSource = dstProcedure
        dgProcedures.DataBind()
    End Sub

    ''' <summary>
    ''' Columns are addressed by name here, so a dataset without any of these columns makes the
    ''' layout throw.
    ''' </summary>
    Private Sub dgProcedures_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgProcedures.InitializeLayout
        dgProcedures.DisplayLayout.BorderStyle = CType(11, Infragistics.Win.UIElementBorderStyle)
        'Hide Code
        dgProcedures.DisplayLayout.Bands(0).Columns("EmployeeProcedureID").Hidden = True
        dgProcedures.DisplayLayout.Bands(0).Columns("ProcedureDescription").Header.Caption = "Procedure"

        ' Attaching the combo as a value list gives the Procedure column a dropdown of procedure
        ' descriptions.
        dgProcedures.DisplayLayout.Bands(0).Columns("ProcedureDescription").ValueList = cmbProcedures
        dgProcedures.DisplayLayout.Bands(0).Columns("EmployeeProcedureExpireDate").Header.Caption = "Expire Date"
        dgProcedures.DisplayLayout.Bands(0).Columns("EmployeeProcedureIsExpired").Header.Caption = "Is Expired"

        dgProcedures.DisplayLayout.Bands(0).Columns("CompanyID").Hidden = True
        dgProcedures.DisplayLayout.Bands(0).Columns("ProcedureID").Hidden = True

    End Sub
End Class
