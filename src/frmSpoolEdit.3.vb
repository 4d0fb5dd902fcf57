' ***************************************************************************************************
' *
' *                 SPOOL EDIT
' *
' ***************************************************************************************************

Partial Public Class frmSpoolEdit
    Inherits System.Windows.Forms.Form

  '==================================================================================================
  '=
  '=        Form Specific variables
  '=
  '==================================================================================================

#Region "        Form Specific variables"

#End Region

  '==================================================================================================
  '=
  '=           Hydro
  '= 
  '==================================================================================================

#Region "           Hydro"

#Region "               Hydro Grid"

    '=============================================================================================
    '=
    '=       dgHydroInitializeRow
    '=
    '=============================================================================================

    Private Sub dgHydro_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles dgHydro.InitializeRow
      Dim lngRecordCount As Int32

      ' Looks up the test percentage for this job using the row's first cell, and passes
      ' lngRecordCount in with it. The count is then read back: if it is above zero the row's
      ' CheckBoxColumn is ticked. Otherwise the cell keeps whatever value it already had, so a row
      ' is never unticked here.
      clsDatabaseFunctions.JobTestsGetPercentage(lngRecordCount, ApplicationVariables.gJobID, e.Row.Cells(0).Value)

      If lngRecordCount > 0 Then
        e.Row.Cells("CheckBoxColumn").Value = True
      End If


    End Sub

#End Region

#End Region

  '==================================================================================================
  '=
  '=           Parts
  '=
  '==================================================================================================

#Region "        Parts "

#Region "           NDT Grid"

#Region "               Populate NDT Grid"


    '=============================================================================================
    '=
    '=       PopulateNDT Grid
    '=
    '=============================================================================================
    Private Sub PopulatedgNDT()
      ' Any failure while loading is swallowed, so dgNDT keeps its previous data source and no
      ' message is shown.
      Try
        Dim ds As DataSet

        ' The empty first argument and the "NDT" second argument are the only filters passed.
        ' Assigning DataSource raises dgNDT_InitializeLayout and then dgNDT_InitializeRow for each
        ' row, and those two fill in the percentages.
        ds = clsDatabaseFunctions.TestGetDataset("", "NDT")
        dgNDT.DataSource = ds

      Catch ex As Exception

      End Try
    End Sub

    '=============================================================================================
    '=
    '=       dgNDT Initialize Layout
    '=
    '=============================================================================================
    Private Sub dgNDT_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgNDT.InitializeLayout
      dgNDT.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded2

      ' Columns are addressed by position, so the layout depends on the column order
      ' TestGetDataset returns. Column 0 is hidden but stays in the row, because
      ' dgNDT_InitializeRow reads Cells(0) as its lookup key.
      dgNDT.DisplayLayout.Bands(0).Columns(0).Hidden = True

      dgNDT.DisplayLayout.Bands(0).Columns(1).Width = 100
      dgNDT.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Code"

      dgNDT.DisplayLayout.Bands(0).Columns(2).Hidden = True
      dgNDT.DisplayLayout.Bands(0).Columns(3).Hidden = True

      ' WeldPercentage is an unbound column that the data source does not supply. It is added
      ' here, in the layout event, so that it exists before dgNDT_InitializeRow writes to it for
      ' each row.
      dgNDT.DisplayLayout.Bands(0).Columns.Add("WeldPercentage", "Percentage")
      dgNDT.DisplayLayout.Bands(0).Columns("WeldPercentage").DataType = GetType(Double)
      dgNDT.DisplayLayout.Bands(0).Columns("WeldPercentage").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Double
      dgNDT.DisplayLayout.Bands(0).Columns("WeldPercentage").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

    End Sub

#End Region

#Region "               MyRegion"

    '=============================================================================================
    '=
    '=       dgNDT Row Initialize
    '=
    '=============================================================================================
    Private Sub dgNDT_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles dgNDT.InitializeRow
      Dim lngRecordCount As Int32
      Try

        ' The percentage comes back as the function's return value and is held as Object. The > 0
        ' test below is therefore resolved at run time. A value that cannot be compared raises an
        ' exception, which the empty Catch swallows, leaving that row's percentage blank.
        Dim dblPercent As Object = clsDatabaseFunctions.JobTestsGetPercentage(lngRecordCount, ApplicationVariables.gJobID, e.Row.Cells(0).Value)

        ' Only a positive percentage is written. For a zero or negative result the unbound cell
        ' stays empty rather than showing 0.
        If dblPercent > 0 Then
          e.Row.Cells("WeldPercentage").Value = dblPercent

        End If
      Catch ex As Exception

      End Try
    End Sub

#End Region

#End Region


    '=============================================================================================
    '=
    '=       Populate Status Combo
    '=
    '=============================================================================================
    Private Sub PoplulateStatus(ByVal lngID As Long)
      Dim ds As DataSet

      ' Every status row is loaded, with no filter. StatusName is what the user sees and StatusID
      ' is what cmbStatus.Value holds.
      ds = clsDatabaseFunctions.StatusGetAllDataset()

      'Populate the datasource
      cmbStatus.DataSource = ds

      'Populate the drop down
      cmbStatus.DisplayMember = "StatusName"
      cmbStatus.ValueMember = "StatusID"
      cmbStatus.DataBind()

      ' lngID selects an existing status only when it is above zero. Passing 0 leaves the combo's
      ' selection as DataBind left it, which is how a new record starts without a status.
      If lngID > 0 Then
        cmbStatus.Value = lngID
      End If

    End Sub

    '=============================================================================================
    '=
    '=       cmbStatus Initialize Layout
    '=
    '=============================================================================================
    Private Sub cmbStatus_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbStatus.InitializeLayout
      ' Columns are set by position, so the layout depends on the order StatusGetAllDataset
      ' returns. Column 0 is hidden and column 1 is shown under the caption Status.
      cmbStatus.DisplayLayout.Bands(0).Columns(0).Hidden = True
      cmbStatus.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Status"
      cmbStatus.DisplayLayout.Bands(0).Columns(1).Width = 250

    End Sub


#Region "           Welds"

#Region "               Populate Welds"
    Private Sub PopulatecmbWelds()
      ' The typed adapter's Fill is called with no key, so the combo lists whatever rows the
      ' adapter loads without an argument.
      Dim wds As New ValtatiaGeneric.aWeldsDataSet
      Dim wda As New ValtatiaGeneric.aWeldsDataAdapter
      wda.Fill(wds)

      cmbWelds.DataSource = wds
      cmbWelds.DisplayMember = "WeldNumber"
      cmbWelds.ValueMember = "WeldID"
      cmbWelds.DataBind()
    End Sub

#End Region

#Region "               cmbWelds Layout"
    Private Sub cmbWelds_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbWelds.InitializeLayout
      cmbWelds.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded2

      cmbWelds.DisplayLayout.Bands(0).Columns("WeldID").Hidden = True

      cmbWelds.DisplayLayout.Bands(0).Columns("WeldNumber").Header.Caption = "Weld Number"
      cmbWelds.DisplayLayout.Bands(0).Columns("WeldDate").Header.Caption = "Date"

      cmbWelds.DisplayLayout.Bands(0).Columns("WeldPart1ID").Hidden = True
      cmbWelds.DisplayLayout.Bands(0).Columns("WeldPart1Description").Header.Caption = "Part 1"

      cmbWelds.DisplayLayout.Bands(0).Columns("WeldPart2ID").Hidden = True
      cmbWelds.DisplayLayout.Bands(0).Columns("WeldPart2Description").Header.Caption = "Part 2"

      cmbWelds.DisplayLayout.Bands(0).Columns("WeldProcedureID").Header.Caption = "WPS"
      ' Attaching cmbProcedures and cmbType as value lists makes these two ID columns show the
      ' matching entries of those combos instead of raw numbers. The lists reflect whatever those
      ' combos currently hold, so they need their data loaded for the names to appear.
      cmbWelds.DisplayLayout.Bands(0).Columns("WeldProcedureID").ValueList = cmbProcedures

      cmbWelds.DisplayLayout.Bands(0).Columns("WeldTypeID").Header.Caption = "Weld Type"
      cmbWelds.DisplayLayout.Bands(0).Columns("WeldTypeID").ValueList = cmbType

      cmbWelds.DisplayLayout.Bands(0).Columns("SpoolID").Hidden = True
      cmbWelds.DisplayLayout.Bands(0).Columns("WeldOrder").Hidden = True
      cmbWelds.DisplayLayout.Bands(0).Columns("WeldIsActive").Hidden = True

    End Sub
#End Region

#End Region

#Region "           Parts"
#Region "               Parts ComboBox"

    '=============================================================================================
    '=
    '=       Populate Parts Combo
    '=
    '=============================================================================================
    Private Sub PopulatecmbParts(ByVal strDescription As String, ByVal strNumber As String, ByVal lngCategoryID As Long)
      Dim ds As DataSet

      ' Description, number and category are passed straight through as search criteria.
      ' btnPartSearch_Click supplies category 0 when no category is chosen.
      ds = clsDatabaseFunctions.PartsGetDataset(strDescription, strNumber, lngCategoryID)

      'Populate the datasource
      cmbParts.DataSource = ds

      'Populate the drop down
      cmbParts.DisplayMember = "PartNumber"
      cmbParts.ValueMember = "PartID"
      cmbParts.DataBind()

    End Sub

    '=============================================================================================
    '=
    '=       cmbParts Initialize Layout
    '=
    '=============================================================================================
    Private Sub cmbParts_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbParts.InitializeLayout

      cmbParts.DisplayLayout.Bands(0).Columns("PartID").Hidden = True

      cmbParts.DisplayLayout.Bands(0).Columns("PartNumber").Header.Caption = "Number"
      cmbParts.DisplayLayout.Bands(0).Columns("PartNumber").Width = 350

      cmbParts.DisplayLayout.Bands(0).Columns("PartDescription").Header.Caption = "Description"
      cmbParts.DisplayLayout.Bands(0).Columns("PartDescription").Width = 250

      cmbParts.DisplayLayout.Bands(0).Columns("PartSubCategory1").Hidden = True
      cmbParts.DisplayLayout.Bands(0).Columns("PartSubCategory2").Hidden = True

      cmbParts.DisplayLayout.Bands(0).Columns("PartCategoryDescription").Hidden = True


    End Sub

    '=============================
    '=
    '=       cmbParts Changed
    '=
    '=============================
    Private Sub cmbParts_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbParts.TextChanged
      ' Runs each time the text changes. It only acts once the typed text resolves to a part
      ' value, so partial typing that matches nothing leaves the fields alone.
      If Not cmbParts.Value Is Nothing Then
        Dim pds As New ValtatiaGeneric.aPartsDataSet
        Dim pda As New ValtatiaGeneric.aPartsDataAdapter
        ' Reloads the chosen part by its ID to read its unit of measure. If no row comes back, the
        ' quantity and length fields are left as they were.
        pda.Fill(pds, cmbParts.Value)
        If pds.Tables(0).Rows.Count > 0 Then
          ' Any unit other than 1 is treated as a part measured by length. The user enters the
          ' length, the quantity is fixed at 1 and the length box is cleared. Unit 1 is a counted
          ' part: the quantity is entered and the length is fixed at 1. btnPartAdd_Click later
          ' checks txtPartQuantity.Enabled to tell these two cases apart.
          If pds.Tables(0).Rows(0).Item("MeasureUnitID") <> 1 Then
            txtPartLength.Enabled = True
            txtPartQuantity.Enabled = False
            txtPartQuantity.Text = 1
            txtPartLength.Text = ""
          Else
            txtPartLength.Enabled = False
            txtPartQuantity.Enabled = True
            txtPartLength.Text = 1
          End If

        End If
      End If
      ' Processes pending window messages so the enabled and text changes repaint before the
      ' handler returns.
      Application.DoEvents()
    End Sub
#End Region
#End Region

#Region "           Part Category Combo"
    '=============================================================================================
    '=
    '=       Populate PartCateogy
    '=
    '=============================================================================================
    Private Sub PopulatecmbPartCategory()
        Dim ds As New DataSet

        ' The empty string is passed as the only filter argument, and the result binds with
        ' PartCategoryID as the value behind each description.
        ds = clsDatabaseFunctions.PartCategoryGetDataset("")
        'Populate the datasource
        cmbPartCategory.DataSource = ds

        'Populate the drop down
        cmbPartCategory.DisplayMember = "PartCategoryDescription"
        cmbPartCategory.ValueMember = "PartCategoryID"
        cmbPartCategory.DataBind()

    End Sub
    '=============================================================================================
    '=
    '=       cmbPartCategory Initialize Layout
    '=
    '=============================================================================================
    Private Sub cmbPartCategory_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbPartCategory.InitializeLayout
        cmbPartCategory.DisplayLayout.Bands(0).Columns("PartCategoryID").Hidden = True
        cmbPartCategory.DisplayLayout.Bands(0).Columns("PartCategoryDescription").Header.Caption = "Category"
    End Sub

#End Region

#Region "           Parts Insert, Update, Delete"


    '=============================================================================================
    '=
    '=       btnPartSearch Click
    '=
    '=============================================================================================
    Private Sub btnPartSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPartSearch.Click
        ' With no category selected, 0 is passed as the category. With a category selected, its
        ' PartCategoryID value is passed instead.
        If cmbPartCategory.Value Is Nothing Then
            PopulatecmbParts(txtPartDescription.Text, txtPartNumber.Text, 0)
        Else
            PopulatecmbParts(txtPartDescription.Text, txtPartNumber.Text, cmbPartCategory.Value)
        End If

    End Sub
    '=============================================================================================
    '=
    '=       btnAddPart Click
    '=
    '=============================================================================================
    Private Sub btnPartAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPartAdd.Click

        Dim dblCalcQty As Double
        Dim dblQty As Double
        Dim intUpperBound As Int32
        Dim dblLength As Double = 0

        ' The message is cleared first, so only a message from this click remains visible
        ' afterwards.
        lblMsgParts.Text = ""


        ' A part and a non-empty quantity are both required. When either is missing, the
        ' required-field message is shown and the method falls through to the reset at the end.
        If Not cmbParts.Value Is Nothing And Not (String.IsNullOrEmpty(txtPartQuantity.Text)) Then
            Dim lngPartID As Long = cmbParts.Value
            'Check qty and length for numeric
            If Not IsNumeric(txtPartQuantity.Text) Then
                lblMsgParts.Text = "Quantity field is a numeric value. Enter a numeric field"
                Exit Sub
            End If
            If Not IsNumeric(txtPartLength.Text) Then
                lblMsgParts.Text = "Length field is a numeric value. Enter a numeric field"
                Exit Sub
            End If

            'Quantity and length ok. 
            Dim dblInvQty As Double = txtPartQuantity.Text
            dblLength = txtPartLength.Text

            'Check if stock of this part is available
            Dim dsAvailable As DataSet = clsDatabaseFunctions.InventoryGetDataset(lngPartID, 0, "", "")

            Dim lngCounter As Int32
            Dim blnFound As Boolean = False

            'Compare the Length or Quantity with the Inventory
            If txtPartQuantity.Enabled = True Then
                dblCalcQty = dblInvQty
            Else
                'Convert the search to meters
                dblCalcQty = dblLength / 1000
            End If


            ' The first stock row that covers the need decides whether stock is offered. dblQty is
            ' what a row has left, for example 10 on hand less 2.5 needed gives 7.5. If no row
            ' covers the need, blnFound stays False and no prompt is shown.
            For lngCounter = 0 To dsAvailable.Tables(0).Rows.Count - 1
                If dsAvailable.Tables(0).Rows(lngCounter).Item("InventoryQuantityOnHand") >= dblCalcQty Then
                    'Found row with enough quantity in stock
                    dblQty = dsAvailable.Tables(0).Rows(lngCounter).Item("InventoryQuantityOnHand") - dblCalcQty
                    blnFound = True
                    Exit For
                End If
            Next

            'If we find stock 
            If blnFound Then
                ' Stock is only offered, never required. Answering No, or closing the selection
                ' dialog without picking anything, leaves intUpperBound at 0. In that case every
                ' unit of the quantity is added below as a plain part.
                Select Case MessageBox.Show("This part exist in stock. Do you want to use the stock?", "Stock Available", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    Case Is = vbYes
                        ' If more than one record exist. 
                        ' Open a form to select which stock user wants to use

                        ApplicationVariables.gPartID = lngPartID

                        Dim frm As New frmInventorySelect
                        frm.ShowDialog()

                        ' If multiselect was OK and stock was selected
                        If Not String.IsNullOrEmpty(ApplicationVariables.gsInvnetoryIDs) Then
                            Dim ds As New ValtatiaGeneric.aInventoryDataSet
                            Dim da As New ValtatiaGeneric.aInventoryDataAdapter

                            Dim strInventoryIDs() As String
                            Dim strHeatNo As String
                            Dim strHeatCert As String
                            Dim strRemnantNo As String
                            Dim strBatch As String

                            ' The picked IDs arrive as one string separated by "::". The number of
                            ' pieces becomes intUpperBound, the count of units already covered by
                            ' stock, which the plain-part loop below subtracts.
                            strInventoryIDs = Split(ApplicationVariables.gsInvnetoryIDs, "::")
                            intUpperBound = strInventoryIDs.Length

                            ' Each picked inventory record becomes one job part carrying that
                            ' record's heat number, heat certificate and batch number, and is taken
                            ' off that record's own quantity. The remnant number is left blank.
                            For lngCounter = 0 To strInventoryIDs.Length - 1
                                Try
                                    ds.Clear()
                                    ' Each pass clears the dataset before filling it with one
                                    ' inventory record. That keeps Rows(0) pointing at the current
                                    ' ID and not at a record from an earlier pass.
                                    da.Fill(ds, strInventoryIDs(lngCounter))
                                Catch ex As Exception

                                End Try
                                strHeatNo = ds.Tables(0).Rows(0).Item("InventoryHeatNo")
                                strHeatCert = ds.Tables(0).Rows(0).Item("InventoryHeatCert")
                                strRemnantNo = ""
                                strBatch = ds.Tables(0).Rows(0).Item("InventoryBatchNo")


                                ' The part is inserted under gPartID, which was set to lngPartID
                                ' just above. The job and spool come from the shared application
                                ' variables, and the entered length is stored on every inserted
                                ' row.
                                clsDatabaseFunctions.JobPartsInsert(ApplicationVariables.gPartID, ApplicationVariables.gJobID, strHeatNo, strHeatCert, strRemnantNo, strBatch, False, False, "", False, 0, 0, 0, 0, 0, False, False, dblLength, ApplicationVariables.gSpoolID, False, 0, 0)

                                'Update new quantity
                                dblQty = ds.Tables(0).Rows(0).Item("InventoryQuantityOnHand") - dblCalcQty
                                clsDatabaseFunctions.InventoryUpdate(ds.Tables(0).Rows(0).Item("InventoryID"), dblQty)
                            Next

                        End If

                End Select
            End If

            'Add the rest of the parts as new parts
            For dblCounter As Double = 1 To dblInvQty - intUpperBound
                clsDatabaseFunctions.JobPartsInsert(lngPartID, ApplicationVariables.gJobID, "", "", "", "", False, False, "", False, 0, 0, 0, 0, 0, False, False, dblLength, ApplicationVariables.gSpoolID, False, 0, 0)
            Next

        Else
            lblMsgParts.Text = "Fields in red are required."
        End If

        'Clean the fields
        PopulatedgParts(ApplicationVariables.gJobID, ApplicationVariables.gSpoolID)
        cmbParts.Value = Nothing
        txtPartQuantity.Text = 1
        txtPartLength.Text = 1

    End Sub


#End Region

#Region "           Parts Grid"
    '=============================================================================================
    '=
    '=       PopulateParts
    '=
    '=============================================================================================
    Private Sub PopulatedgParts(ByVal lngJobID As Long, ByVal lngSpoolID As Long)


        ' Any failure building or running the query is swallowed. dgParts then keeps its previous
        ' contents and no message is shown.
        Try
            Dim ds As DataSet
            Dim strSQL As String

            ' Job parts are joined to the part master for number, name and description. Each of
            ' the five weld slots is left-joined to aWelds separately, so an empty slot shows
            ' blank rather than dropping the row. The alias numbers do not follow the slot
            ' numbers: Weld3 comes from aWelds_3 on JobPartWeld3, and Weld4 comes from aWelds_2 on
            ' JobPartWeld4. Job and spool IDs are Long values placed directly into the WHERE
            ' clause.
            strSQL = "SELECT aJobParts.JobPartID, aParts.PartNumber, aParts.PartName, aParts.PartDescription, " & _
                     "aJobParts.JobPartLength, aWelds.WeldNumber AS Weld1, aWelds_1.WeldNumber AS Weld2, aWelds_3.WeldNumber AS Weld3, " & _
                     "aWelds_2.WeldNumber AS Weld4, aWelds_4.WeldNumber AS Weld5, aJobParts.JobPartHeatCertificate, aJobParts.JobPartBatchNumber, " & _
                     "aJobParts.JobID FROM aJobParts INNER JOIN aParts ON aJobParts.PartID = aParts.PartID LEFT OUTER JOIN " & _
                     "aWelds AS aWelds_2 ON aJobParts.JobPartWeld4 = aWelds_2.WeldID LEFT OUTER JOIN aWelds AS aWelds_4 ON " & _
                     "aJobParts.JobPartWeld5 = aWelds_4.WeldID LEFT OUTER JOIN aWelds ON aJobParts.JobPartWeld1 = aWelds.WeldID " & _
                     "LEFT OUTER JOIN aWelds AS aWelds_1 ON aJobParts.JobPartWeld2 = aWelds_1.WeldID LEFT OUTER JOIN aWelds AS aWelds_3 ON " & _
                     "aJobParts.JobPartWeld3 = aWelds_3.WeldID " & _
                     "WHERE(aJobParts.JobID = " & lngJobID & ") AND (aJobParts.JobPartSpoolID = " & lngSpoolID & ")"

            ' The column aliases in this query, such as Weld1 to Weld5, must match the names
            ' dgParts_InitializeLayout looks up.
            ds = clsDatabaseFunctions.SQLExecuteDataset(strSQL)
            dgParts.DataSource = ds

        Catch ex As Exception

        End Try
    End Sub

    '=============================================================================================
    '=
    '=       dgParts Column Layout
    '=
    '=============================================================================================
    Private Sub dgParts_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles dgParts.InitializeLayout
        dgParts.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded2

        ' Columns are addressed by the aliases from PopulatedgParts. Renaming a column in that
        ' query without changing it here would make these lookups fail.
        dgParts.DisplayLayout.Bands(0).Columns("JobPartID").Header.Caption = "ID"
        dgParts.DisplayLayout.Bands(0).Columns("JobPartID").Width = 50

        dgParts.DisplayLayout.Bands(0).Columns("PartNumber").Header.Caption = "Part Number"
        dgParts.DisplayLayout.Bands(0).Columns("PartNumber").Width = 350

        dgParts.DisplayLayout.Bands(0).Columns("PartName").Hidden = True
        dgParts.DisplayLayout.Bands(0).Columns("PartDescription").Hidden = True

        ' A counted part stores a length of 1 and a length part stores millimetres, hence the
        ' combined caption. With the "#####.##" format, 1234.5 shows as 1234.5 and 2000 shows as
        ' 2000.
        dgParts.DisplayLayout.Bands(0).Columns("JobPartLength").Header.Caption = "Unit/Len(mm)"
        dgParts.DisplayLayout.Bands(0).Columns("JobPartLength").Width = 100
        dgParts.DisplayLayout.Bands(0).Columns("JobPartLength").Format = "#####.##"
        dgParts.DisplayLayout.Bands(0).Columns("JobPartLength").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        dgParts.DisplayLayout.Bands(0).Columns("Weld1").Header.Caption = "Weld 1"
        dgParts.DisplayLayout.Bands(0).Columns("Weld1").Width = 80

        dgParts.DisplayLayout.Bands(0).Columns("Weld2").Header.Caption = "Weld 2"
        dgParts.DisplayLayout.Bands(0).Columns("Weld2").Width = 80

        dgParts.DisplayLayout.Bands(0).Columns("Weld3").Header.Caption = "Weld 3"
        dgParts.DisplayLayout.Bands(0).Columns("Weld3").Width = 80

        dgParts.DisplayLayout.Bands(0).Columns("Weld4").Header.Caption = "Weld 4"
        dgParts.DisplayLayout.Bands(0).Columns("Weld4").Width = 80

        dgParts.DisplayLayout.Bands(0).Columns("Weld5").Header.Caption = "Weld 5"
        dgParts.DisplayLayout.Bands(0).Columns("Weld5").Width = 80

        dgParts.DisplayLayout.Bands(0).Columns("JobPartHeatCertificate").Header.Caption = "Heat Cert"
        dgParts.DisplayLayout.Bands(0).Columns("JobPartHeatCertificate").Width = 150

        dgParts.DisplayLayout.Bands(0).Columns("JobPartBatchNumber").Header.Caption = "Batch No"
        dgParts.DisplayLayout.Bands(0).Columns("JobPartBatchNumber").Width = 150

        dgParts.DisplayLayout.Bands(0).Columns("JobID").Hidden = True
    End Sub
#End Region

#End Region


#Region "        Welds"
#Region "           Weld Type Combo"
    '=============================================================================================
    '=
    '=       Populate Weld Type
    '=
    '=============================================================================================
    Private Sub PopulatecmbWeldType(ByVal lngID As Long)
        Dim ds As DataSet

        ' The empty string is passed as the only filter. WeldTypeID sits behind each description,
        ' and cmbType also serves as the value list for the WeldTypeID column in cmbWelds.
        ds = clsDatabaseFunctions.WeldTypeGetDataset("")
        'Populate the datasource
        cmbType.DataSource = ds

        'Populate the drop down
        cmbType.DisplayMember = "WeldTypeDescription"
        cmbType.ValueMember = "WeldTypeID"
        cmbType.DataBind()

        ' A positive lngID selects that weld type. Otherwise the combo falls back to the type with
        ' ID 1, so the combo does not start empty as cmbStatus can.
        If lngID > 0 Then
            cmbType.Value = lngID
        Else
            cmbType.Value = 1
        End If

    End Sub
    '=============================================================================================
    '=
    '=       cmbType Initialize Layout
    '=
    '=============================================================================================
    Private Sub cmbType_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbType.InitializeLayout
        ' Columns are set by position, so the layout depends on the order WeldTypeGetDataset
        ' returns. Column 0 is hidden and column 1 is shown as Weld Type.
        cmbType.DisplayLayout.Bands(0).Columns(0).Hidden = True
        cmbType.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Weld Type"
        cmbType.DisplayLayout.Bands(0).Columns(1).Width = 250

    End Sub

#End Region

#End Region


End Class
