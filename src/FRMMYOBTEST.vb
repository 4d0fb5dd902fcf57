' Shows vwCompanyInfoContacts data in a grid on load; the explorer bar either closes the form or
' runs the clsMYOB employee import and reloads the grid.
Imports ValtatiaGeneric
Imports ValtatiaVB

Public Class frmMYOBTest
    Private intCoID As Integer


    Private Sub PopulateDG()
        Dim dgds As Data.DataSet = New vwCompanyInfoContactsDataSet
        Dim dgda As New vwCompanyInfoContactsDataAdapter
        ' Fill needs the typed dataset, so the variable is cast back; the 2694 and True arguments
        ' are fixed.
        dgda.Fill(CType(dgds, vwCompanyInfoContactsDataSet), 2694, True)
        dg.DataSource = dgds
        dg.DataBind()

    End Sub

    Private Sub frmCompaniesView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        PopulateDG()

    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Dim myob As New clsMYOB
        Select Case e.Item.Text
            Case "Exit"
                Me.Close()
            Case "Import Employees"
                myob.ImportEmployees()
                ' Reads the grid again after the import.
                PopulateDG()
        End Select
    End Sub


End Class
