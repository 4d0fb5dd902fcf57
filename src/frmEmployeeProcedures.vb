' A Windows form for editing one employee procedure record, which holds a procedure chosen from a
' drop-down and an expiry date. On load it fills the drop-down, then loads the record named by
' gEmployeeProcedureID, or, when that is zero or less, shows the name of the contact in
' gContactID. Saving updates an existing record or inserts a new one, then closes the form. The
' mblnLoading flag stops the date check from running while the form sets the date itself.
Option Explicit On

Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports ValtatiaGeneric

Public Class frmEmployeeProcedures

    ''' <summary>
    ''' True only while PopulateForm writes the stored expiry date, so dtExpireDate_ValueChanged
    ''' skips its check.
    ''' </summary>
    Private mblnLoading As Boolean = False

    Private Sub PopulateProcedures()
        Dim ds As DataSet = clsDatabaseFunctions.ProceduresGetDataset("")
        With cmbProcedures
            .DataSource = ds
            .ValueMember = "ProcedureID"
            .DisplayMember = "ProcedureDescription"
            .DataBind()
        End With
    End Sub
    Private Sub cmbProcedures_InitializeLayout(ByVal sender As Object, _
ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) _
Handles cmbProcedures.InitializeLayout
        ' Hides the first column of the drop-down list and makes the second 200 wide.
        Me.cmbProcedures.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cmbProcedures.DisplayLayout.Bands(0).Columns(1).Width = 200
    End Sub
    Private Sub PopulateForm(ByVal lngID As Long)
        Dim ds As New avwc1EmployeeProceduresDataSet
        Dim da As New avwc1EmployeeProceduresDataAdapter

        If lngID > 0 Then
            da.Fill(ds, lngID)
            If ds.Tables(0).Rows.Count > 0 Then
                txtName.Text = ds.Tables(0).Rows(0).Item(1) & ", " & ds.Tables(0).Rows(0).Item(2)
                cmbProcedures.Value = ds.Tables(0).Rows(0).Item(3)
                ' Without the flag, a stored expiry date in the past would be rejected and
                ' replaced with the current time.
                mblnLoading = True
                dtExpireDate.Value = ds.Tables(0).Rows(0).Item(4)
                mblnLoading = False
                ' Replaces the global contact ID with the record's own, and the save then uses it.
                gContactID = CInt(ds.Tables(0).Rows(0).Item(5))
            End If
        Else
            ' New record: the name comes from the first contact row for gContactID, which must be
            ' set before the form opens.
            Dim ds2 As New xContactsDataSet
            Dim da2 As New xContactsDataAdapter
            da2.Fill(ds2, gContactID)
            txtName.Text = ds2.Tables(0).Rows(0).Item("ContactFirstName") & ", " & ds2.Tables(0).Rows(0).Item("ContactLastName")
        End If
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        Try
            If cmbProcedures.Value Is Nothing Then
                MessageBox.Show("Select a procedure.", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                Dim intResult As Integer
                ' With no contact, the form closes without saving.
                If gContactID > 0 Then
                    If gEmployeeProcedureID > 0 Then
                        intResult = CInt(gEmployeeProcedureID)
                    Else
                        ' A new entry first asks whether this contact and procedure already have a
                        ' record, and a positive ID turns the insert into an update.
                        intResult = clsDatabaseFunctions.EmployeeProceduresCheck(gContactID, CInt(cmbProcedures.Value))
                    End If
                    If intResult > 0 Then
                        If Not clsDatabaseFunctions.EmployeeProceduresUpdate(intResult, gContactID, CInt(cmbProcedures.Value), CDate(dtExpireDate.Value), False) Then Throw New Exception("The database did not save the change.")
                    Else
                        If Not clsDatabaseFunctions.EmployeeProceduresInsert(gContactID, CInt(cmbProcedures.Value), CDate(dtExpireDate.Value), False) Then Throw New Exception("The database did not save the change.")
                    End If
                Else
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            ' On failure the form stays open so the user can retry.
            MessageBox.Show(ex.Message, "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        Me.Close()
    End Sub
    Private Function CheckDate() As Boolean
        ' The result is negative when the chosen date lies before now.
        If DateDiff(DateInterval.Day, Now, CDate(dtExpireDate.Value)) < 0 Then
            MessageBox.Show("Date seleted is invalid", "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Else
            Return True
        End If
    End Function
    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub frmEmployeeProcedures_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PopulateProcedures()
        ' The procedures must be bound first so that PopulateForm can select one by value.
        PopulateForm(gEmployeeProcedureID)
    End Sub

    Private Sub dtExpireDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtExpireDate.ValueChanged
        If Not mblnLoading AndAlso CheckDate() = False Then
            ' Setting the value fires this handler again, and the current time passes the check.
            dtExpireDate.Value = Now
        End If
    End Sub

End Class
