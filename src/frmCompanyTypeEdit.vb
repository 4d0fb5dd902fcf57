''' <summary>
''' Edits the name of one company type, keyed by the shared ApplicationVariables.gCompanyTypeID,
''' which must be set before the form opens. Loading fills the text box from that record, and saving
''' either inserts or updates it and then closes the form.
''' </summary>
Public Class frmCompanyTypeEdit

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Me.Close()

    End Sub

    Private Sub PopulateForm(ByVal intID As Integer)

        ' An ID of zero marks a new company type, so nothing is loaded and the name box stays
        ' blank.
        If intID = 0 Then
            Exit Sub

        End If

        Dim dtsCT As ValtatiaGeneric.xCompanyTypesDataSet
        Dim daCT As ValtatiaGeneric.xCompanyTypesDataAdapter

        dtsCT = New ValtatiaGeneric.xCompanyTypesDataSet
        daCT = New ValtatiaGeneric.xCompanyTypesDataAdapter

        daCT.Fill(dtsCT, intID)

        ' Takes the second column of the first row; if Fill returned no rows, Rows(0) throws.
        txtName.Text = dtsCT.Tables(0).Rows(0).Item(1)

    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        If String.IsNullOrEmpty(txtName.Text) Or _
            String.IsNullOrEmpty(txtName.Text) Then

            MsgBox("Company Type is empty.", MsgBoxStyle.OkOnly, "Data Error")
            Exit Sub

        End If

        ' Zero takes the insert path, and any other ID updates that record.
        If ApplicationVariables.gCompanyTypeID = 0 Then

            Call clsDatabaseFunctions.CompanyTypeInsert(txtName.Text, True)

        Else

            Call clsDatabaseFunctions.CompanyTypeUpdate(ApplicationVariables.gCompanyTypeID, txtName.Text)

        End If

        Me.Close()

    End Sub

    Private Sub frmCompanyTypeEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        PopulateForm(ApplicationVariables.gCompanyTypeID)

    End Sub

End Class
