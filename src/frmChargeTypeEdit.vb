' Edits one charge type: when gChargeID is above zero the form loads that record and Save updates
' it, otherwise Save inserts a new one. strGroup and intOrder carry state between the handlers:
' Load reads them from the record and the update sends them back unchanged, while an insert
' recomputes both. Any save error is shown in a message box and the form stays open.
Imports ValtatiaGeneric

Public Class frmChargeTypeEdit

    Dim strGroup As String
    Dim intOrder As Integer

    Private Sub frmChargeTypeEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim dtaChargeType As aChargeTypeDataAdapter
        Dim dstChargeType As aChargeTypeDataSet


        If gChargeID > 0 Then
            dstChargeType = New aChargeTypeDataSet
            dtaChargeType = New aChargeTypeDataAdapter
            dtaChargeType.Fill(dstChargeType, gChargeID)

            If dstChargeType.Tables(0).Rows.Count > 0 Then
                ' Columns are read by position: 1 description, 2 rate, 3 hydro rate, 4 group, 5
                ' order. If no row comes back, the fields stay blank.
                txtDescription.Text = dstChargeType.Tables(0).Rows(0).Item(1)
                txtDescription.Enabled = False
                txtRate.Text = dstChargeType.Tables(0).Rows(0).Item(2)
                txtHydroRate.Text = dstChargeType.Tables(0).Rows(0).Item(3)
                strGroup = dstChargeType.Tables(0).Rows(0).Item(4)
                intOrder = dstChargeType.Tables(0).Rows(0).Item(5)
            End If
        Else
            ' A new charge type defaults to the Labour group.
            rdLabour.Checked = True
            Application.DoEvents()
        End If
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Dim curHydroRate As Double = 0
        Dim curRate As Double = 0
        Dim strChargeType As String = ""

        Try
            If gChargeID > 0 Then
                ' Empty or non-numeric rate text makes CDbl throw; the Catch reports it, so
                ' Close is skipped and the dialog stays open.
                If Not clsDatabaseFunctions.ChargeTypeUpdate(CInt(gChargeID), txtDescription.Text, CDbl(txtRate.Text), CDbl(txtHydroRate.Text), strGroup, intOrder) Then Throw New Exception("The database did not save the change.")
                Close()
            Else
                ' The charge type is "hydro hours" only when the hydro rate is above zero. "0" or
                ' blank gives rate 0 and an empty type, and non-numeric text throws into the
                ' Catch.
                If Not String.IsNullOrEmpty(txtHydroRate.Text) Then
                    curHydroRate = CDbl(txtHydroRate.Text)
                    If curHydroRate > 0 Then
                        strChargeType = "hydro hours"
                    End If
                Else
                    curHydroRate = 0
                    strChargeType = ""
                End If

                ' With neither radio button checked, the group is empty and ordering runs within
                ' that empty group.
                If rdEquipment.Checked Then
                    strGroup = "Equipment"
                ElseIf rdLabour.Checked Then
                    strGroup = "Labour"
                Else
                    strGroup = ""
                End If

                If String.IsNullOrEmpty(txtRate.Text) Then
                    curRate = 0
                Else
                    curRate = CDbl(txtRate.Text)
                End If

                ' The new record goes at the end of its group: if the last order in Labour is 4,
                ' it gets 5.
                intOrder = clsDatabaseFunctions.ChargeTypeGetLastOrder(strGroup) + 1

                If Not clsDatabaseFunctions.ChargeTypeInsert(txtDescription.Text, curRate, curHydroRate, strGroup, intOrder, strChargeType) Then Throw New Exception("The database did not save the change.")
                Close()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Close()
    End Sub
End Class
