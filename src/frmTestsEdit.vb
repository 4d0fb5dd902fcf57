''' <summary>
''' Edits one test record identified by the shared ApplicationVariables.gTestID, which must be set
''' before the form opens. On load, an existing record's description and type are read into the
''' controls, then the type combo is bound to the test type list. Saving requires a non-empty
''' description and then inserts or updates depending on that ID before closing.
''' </summary>
Public Class frmTestsEdit

#Region " Code Generated Stuff "

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        If String.IsNullOrEmpty(txtDescription.Text) Then
            MsgBox("Procedure description is empty.", MsgBoxStyle.OkOnly, "Data Error")
        Else
            ' An ID of 0 marks a new record; any other value updates that ID.
            If ApplicationVariables.gTestID = 0 Then
                clsDatabaseFunctions.TestInsert(txtDescription.Text, "", CInt(Me.cmbType.Value))
            Else
                clsDatabaseFunctions.TestUpdate(ApplicationVariables.gTestID, txtDescription.Text, "", CInt(Me.cmbType.Value))
            End If
            Me.Close()
        End If
    End Sub

#End Region

    Private Sub frmSalutationEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call PopulateForm(ApplicationVariables.gTestID)
        Call PopulateCombo(0)
    End Sub

    Private Sub PopulateForm(ByVal intID As Integer)
        Dim ds As New ValtatiaGeneric.aTestsDataSet
        Dim da As New ValtatiaGeneric.aTestsDataAdapter

        'Just load the form up if it is not new
        If intID > 0 Then
            da.Fill(ds, intID)
            ' Column 1 holds the description and column 3 the type ID; Rows(0) is read unchecked,
            ' so the ID must match an existing row.
            Me.txtDescription.Text = ds.Tables(0).Rows(0)(1)
            Me.cmbType.Value = ds.Tables(0).Rows(0)(3)
        End If
    End Sub

    Private Sub PopulateCombo(ByVal intID As Integer)
        Dim ds As DataSet

        ds = clsDatabaseFunctions.TestTypeGetDataset("")

        cmbType.DataSource = ds
        cmbType.DisplayMember = "TestTypeDescription"
        cmbType.ValueMember = "TestTypeID"
        cmbType.DataBind()

    End Sub

    Private Sub cmbType_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbType.InitializeLayout

        ' The first column is hidden and the second is labelled, so this layout relies on the
        ' bound data's column order.
        Me.cmbType.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cmbType.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Test Type"
        Me.cmbType.DisplayLayout.Bands(0).Columns(1).Width = 250

    End Sub
End Class
