' Edits one equipment record, chosen by the shared gEquipmentID. On load, an ID above zero fills
' the fields from the equipment data adapter and locks the code; otherwise the form starts blank
' with Active ticked. Saving checks the code, description and rate, then calls EquipmentUpdate or
' EquipmentInsert based on that same ID, shows a message for a second and closes.
Imports ValtatiaGeneric, SteelManufacturingSystemBusinessFramework

Public Class frmEquipmentEdit


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Close()
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click

        Dim dblRate As Double = 0.0
        Dim blnSave As Boolean = True

        ' Validate if any req'd fields are not populated
        If String.IsNullOrEmpty(txtCode.Text) Then
            lblMsg.Text = "Error : Fields in red are required."
            blnSave = False
        End If
        If String.IsNullOrEmpty(txtDescription.Text) Then
            lblMsg.Text = "Error : Fields in red are required."
            blnSave = False
        End If
        ' A blank rate is saved as 0.0, while non-numeric text blocks the save.
        If String.IsNullOrEmpty(txtPrice.Text) Then
            dblRate = 0.0
        ElseIf IsNumeric(txtPrice.Text) Then
            dblRate = CDbl(txtPrice.Text)
        Else
            lblMsg.Text = "Error : Rate is a numeric input."
            blnSave = False
        End If

        If blnSave Then
            If gEquipmentID > 0 Then
                clsDatabaseFunctions.EquipmentUpdate(CInt(gEquipmentID), _
                                   txtCode.Text, _
                                   txtDescription.Text, _
                                   chkIsActive.Checked, _
                                   dblRate)

                lblMsg.Text = "Equipment Updated Successfully"
                ' DoEvents lets the label repaint before Sleep blocks the UI thread for one
                ' second, so the success message is visible before Close.
                Application.DoEvents()
                Threading.Thread.Sleep(1000)
                Close()
            Else
                clsDatabaseFunctions.EquipmentInsert(txtCode.Text, _
                                                     txtDescription.Text, _
                                                     chkIsActive.Checked, _
                                                     dblRate)
                lblMsg.Text = "Equipment Inserted Successfully"
                Application.DoEvents()
                Threading.Thread.Sleep(1000)
                Close()

            End If
        End If

    End Sub

    Private Sub PopulateForm(ByVal intID As Integer)
        Dim dsTmp As New ValtatiaGeneric.aEquipmentDataSet
        Dim da As New ValtatiaGeneric.aEquipmentDataAdapter

        If intID <= 0 Then
            'InsertMode
        Else
            da.Fill(dsTmp, intID)
            ' Columns are read by position (1 code, 2 description, 3 active flag, 4 rate) from the
            ' first row, so Fill must return a row for the ID.
            txtCode.Text = CStr(dsTmp.Tables(0).Rows.Item(0).Item(1))
            txtDescription.Text = CStr(dsTmp.Tables(0).Rows.Item(0).Item(2))
            chkIsActive.Checked = CBool(dsTmp.Tables(0).Rows.Item(0).Item(3))
            txtPrice.Text = CStr(dsTmp.Tables(0).Rows.Item(0).Item(4))
        End If

    End Sub

    Private Sub frmEquipmentEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An ID of zero or less leaves the fields empty for insert mode.
        PopulateForm(CInt(gEquipmentID))

        If gEquipmentID > 0 Then
            ' In edit mode the code cannot be changed, so the update receives the code as it was
            ' loaded.
            txtCode.Enabled = False
            txtDescription.Select()
        Else
            chkIsActive.Checked = True
            txtCode.Select()
        End If
        Application.DoEvents()

    End Sub
End Class
