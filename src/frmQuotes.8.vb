Partial Class frmQuotes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds the parts picked in frmPartsSelect to the section's quote materials at one unit each, as
    ''' frmOrderEdit's "Select Parts" does; unit, cost and markup are then typed into the materials
    ''' grid, which saves one row per part of the section (QuoteMaterialsCheck), so a part already
    ''' there is not added twice.
    ''' </summary>
    Private Sub btnSelectMaterials_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSelectMaterials.Click
        Dim frm As Form = New frmPartsSelect
        frm.ShowDialog()
        If String.IsNullOrEmpty(gsPartIDs) Then Exit Sub
        For Each strID As String In Split(gsPartIDs, "::")
            If clsDatabaseFunctions.QuoteMaterialsCheck(ApplicationVariables.gJobSectionID, CLng(strID)) = 0 Then
                clsDatabaseFunctions.QuoteMaterialsInsert(CLng(strID), 1, 0, 0, 0, 0, "", 0, ApplicationVariables.gJobSectionID)
            End If
        Next
        PopulatedgMaterials(ApplicationVariables.gJobSectionID)
    End Sub

End Class
