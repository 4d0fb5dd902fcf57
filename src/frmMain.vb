Imports Infragistics.Win.UltraWinExplorerBar

''' <summary>
''' The main window: each item opens the form whose name it shows.
''' </summary>
Public Class frmMain

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The main window fills the screen's working area, as frmJobEdit and frmSpoolEdit size themselves from it.
        Location = New Point(0, 0)
        Size = New Size(gScreenX, gScreenY)
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim frm As Form
        Select Case e.Item.Text
            Case "Jobs"
                frm = New frmJobView
            Case "Orders"
                frm = New frmOrdersView
            Case "Customers"
                gCompanyType = "Customers"
                frm = New frmCompanyView
            Case "Suppliers"
                gCompanyType = "Suppliers"
                frm = New frmCompanyView
            Case "Employees"
                gCompanyType = "Employees"
                frm = New frmCompanyView
            Case "Company Info"
                frm = New frmCompanyInfoView
            Case "Salutations"
                frm = New frmSalutationView
            Case "Departments"
                frm = New frmDepartmentView
            Case "Company Types"
                frm = New frmCompanyTypeView
            Case "Address Types"
                frm = New frmAddressTypeView
            Case "Attachment Types"
                frm = New frmAttachmentTypeView
            Case "Charge Types"
                frm = New frmChargeTypeView
            Case "Status"
                frm = New frmStatusEdit
            Case "Locations"
                frm = New frmLocationEdit
            Case "Tests"
                frm = New frmTestsView
            Case "Equipment"
                frm = New frmEquipmentView
            Case "Attachments"
                frm = New frmAttachmentView
            Case "Procedures"
                frm = New frmProceduresView
            Case "Processes"
                frm = New frmProcessesView
            Case "Users"
                frm = New frmUsersView
            Case "Privileges"
                frm = New frmPrivilegeEdit
            Case "Configuration"
                frm = New frmConfigurationView
            Case "Defaults"
                frm = New frmDefaultEdit
            Case "Import CSV"
                frm = New frmImportCSV
            Case "MYOB Test"
                frm = New FRMMYOBTEST
            Case "Import Parts"
                ' Parts and their categories come from MYOB's items, as the company views import their cards.
                Dim myob As New clsMYOB
                Try
                    myob.ImportParts()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Exclamation, e.Item.Text)
                    Exit Sub
                End Try
                MsgBox("Data Import Complete...", MsgBoxStyle.Information, e.Item.Text)
                Exit Sub
            Case "Licensing"
                frm = New frmLicensing
            Case "Active Code Creator"
                frm = New frmActiveCodeCreator
            Case "About"
                frm = New frmAboutBox
            Case Else
                Exit Sub
        End Select
        ' The list views (borderless, made to fill a main window) show in pnlForm one at a time;
        ' the others keep their border and are dialogs.
        If frm.FormBorderStyle = FormBorderStyle.None Then
            For Each shown As Form In pnlForm.Controls.OfType(Of Form)().ToList()
                shown.Close()
            Next
            frm.TopLevel = False
            ' A view keeps at least its own (font-scaled) size; where the screen is narrower, the panel scrolls.
            pnlForm.AutoScrollMinSize = frm.Size
            pnlForm.AutoScrollPosition = Point.Empty
            frm.WindowState = FormWindowState.Normal
            frm.Dock = DockStyle.Fill
            pnlForm.Controls.Add(frm)
            frm.Show()
        Else
            frm.ShowDialog()
        End If
    End Sub

End Class
