' Provides a dialog that edits or creates one address for the company held in gCompanyID, using
' four lookup combos for suburb, postcode, state and country plus an address-type combo. On load,
' each combo is bound to its full lookup list, the default state is applied, and then the address
' in gAddressID, if there is one, overwrites those values. Leaving a lookup combo with typed text
' sends that text through AutoInsert, which adds it to the lookup table if it is missing and
' returns its ID, and the combo is then rebound with that ID selected. Saving updates the
' company's existing address of the chosen type, or inserts a new one if none exists.
Imports ValtatiaGeneric

Public Class frmAddressEdit
    Private Enum Category
        Suburb
        Postcode
        State
        Country
    End Enum

    ''' <summary>
    ''' Binds the address-type list; the empty filter and True flag are passed through to
    ''' AddressTypeGetDataset unchanged.
    ''' </summary>
    Private Sub PoplulateAddressTypes()
        Dim ds As DataSet = clsDatabaseFunctions.AddressTypeGetDataset("", True)
        cmbAddressTypes.DataSource = ds
        cmbAddressTypes.DisplayMember = "AddressTypeName"
        cmbAddressTypes.ValueMember = "AddressTypeID"
        cmbAddressTypes.DataBind()
    End Sub

    Private Sub cmbAddressTypes_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbAddressTypes.InitializeLayout

        ' Column 0 is the ID and column 2 is an extra field, so both are hidden and only the name
        ' column shows.
        Me.cmbAddressTypes.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cmbAddressTypes.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Address Type"
        Me.cmbAddressTypes.DisplayLayout.Bands(0).Columns(1).Width = 350
        Me.cmbAddressTypes.DisplayLayout.Bands(0).Columns(2).Hidden = True
    End Sub

#Region "SUBURB"
    ''' <summary>
    ''' Rebinding clears the current selection, so callers pass the ID to reselect; 0 or less leaves
    ''' nothing selected.
    ''' </summary>
    Private Sub PoplulateSuburbs(ByVal intID As Integer)
        Dim ds As DataSet = clsDatabaseFunctions.SuburbGetDataset("")
        cmbSuburbs.DataSource = ds
        cmbSuburbs.DisplayMember = "SuburbName"
        cmbSuburbs.ValueMember = "SuburbID"
        cmbSuburbs.DataBind()

        If intID > 0 Then
            cmbSuburbs.Value = intID
        End If
    End Sub

    Private Sub cmbSuburbs_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbSuburbs.InitializeLayout
        ' Hides the ID column so only suburb names appear in the dropdown.
        Me.cmbSuburbs.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cmbSuburbs.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Suburbs"
        Me.cmbSuburbs.DisplayLayout.Bands(0).Columns(1).Width = 250
    End Sub

    Private Sub cmbSuburbs_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSuburbs.LostFocus
        ' Empty text is skipped so that leaving a blank combo never inserts an empty suburb.
        If Not String.IsNullOrEmpty(cmbSuburbs.Text) Then
            ' AutoInsert returns the suburb's ID, whether it already existed or was just added,
            ' and the rebind below selects it so the new entry appears in the list.
            Dim id As Integer = AutoInsert(cmbSuburbs.Text, Category.Suburb)
            PoplulateSuburbs(id)
        End If
    End Sub
#End Region

#Region "POSTCODE"
    ''' <summary>
    ''' Works like PoplulateSuburbs: it binds the full postcode list, and a positive intID is
    ''' selected afterwards.
    ''' </summary>
    Private Sub PoplulatePostcodes(ByVal intID As Integer)
        Dim ds As DataSet = clsDatabaseFunctions.PostcodeGetDataset("")
        cmbPostcode.DataSource = ds
        cmbPostcode.DisplayMember = "PostcodeNumber"
        cmbPostcode.ValueMember = "PostcodeID"
        cmbPostcode.DataBind()

        If intID > 0 Then
            cmbPostcode.Value = intID
        End If
    End Sub

    Private Sub cmbPostcode_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbPostcode.InitializeLayout
        Me.cmbPostcode.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cmbPostcode.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Postcodes"
        Me.cmbPostcode.DisplayLayout.Bands(0).Columns(1).Width = 250
    End Sub

    Private Sub cmbPostcode_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPostcode.LostFocus
        ' Works like the suburb handler, so typed postcodes that are missing from the list are
        ' added and then selected.
        If Not String.IsNullOrEmpty(cmbPostcode.Text) Then
            Dim id As Integer = AutoInsert(cmbPostcode.Text, Category.Postcode)
            PoplulatePostcodes(id)
        End If
    End Sub
#End Region

#Region "STATE"
    ''' <summary>
    ''' Works like PoplulateSuburbs for states; UpdateDefaults depends on this list being bound
    ''' before it sets a value.
    ''' </summary>
    Private Sub PoplulateStates(ByVal intID As Integer)
        Dim ds As DataSet = clsDatabaseFunctions.StateGetDataset("")
        cmbStates.DataSource = ds
        cmbStates.DisplayMember = "StateName"
        cmbStates.ValueMember = "StateID"
        cmbStates.DataBind()

        If intID > 0 Then
            cmbStates.Value = intID
        End If
    End Sub

    Private Sub cmbStates_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbStates.InitializeLayout
        Me.cmbStates.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.cmbStates.DisplayLayout.Bands(0).Columns(1).Header.Caption = "States"
        Me.cmbStates.DisplayLayout.Bands(0).Columns(1).Width = 250
    End Sub

    ''' <summary>
    ''' Handles cmbStates losing focus, whatever the method name suggests, and auto-adds the typed
    ''' state.
    ''' </summary>
    Private Sub btnState_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStates.LostFocus
        If Not String.IsNullOrEmpty(cmbStates.Text) Then
            Dim id As Integer = AutoInsert(cmbStates.Text, Category.State)
            PoplulateStates(id)
        End If
    End Sub
#End Region

#Region "COUNTRY"
    ''' <summary>
    ''' The two empty arguments fetch every country, while AutoInsert passes a code and a name to
    ''' narrow the lookup.
    ''' </summary>
    Private Sub PoplulateCountries(ByVal intID As Integer)
        Dim ds As DataSet = clsDatabaseFunctions.CountryGetDataset("", "")
        cmbCountries.DataSource = ds
        cmbCountries.DisplayMember = "CountryName"
        cmbCountries.ValueMember = "CountryID"
        cmbCountries.DataBind()

        ' Unlike the other lists, countries always get a selection: a positive ID is used, and
        ' otherwise the row whose ID is 1.
        If intID > 0 Then
            cmbCountries.Value = intID
        Else
            cmbCountries.Value = 1
        End If
    End Sub

    Private Sub cmbCountries_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles cmbCountries.InitializeLayout
        Me.cmbCountries.DisplayLayout.Bands(0).Columns(0).Hidden = True
        ' Countries show two visible columns, the code in column 1 and the name in column 2.
        Me.cmbCountries.DisplayLayout.Bands(0).Columns(1).Header.Caption = "Code"
        Me.cmbCountries.DisplayLayout.Bands(0).Columns(1).Width = 100
        Me.cmbCountries.DisplayLayout.Bands(0).Columns(2).Header.Caption = "Countries"
        Me.cmbCountries.DisplayLayout.Bands(0).Columns(2).Width = 250
    End Sub

    Private Sub cmbCountries_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCountries.LostFocus
        If Not String.IsNullOrEmpty(cmbCountries.Text) Then
            Dim id As Integer = AutoInsert(cmbCountries.Text, Category.Country)
            PoplulateCountries(id)
        End If
    End Sub
#End Region

#Region "GENERAL"
    ''' <summary>
    ''' Ensures a lookup row exists for strValue and returns its ID from column 0 of the first row
    ''' of the filtered query. If the query returns no rows, Rows(0) throws. If several rows match,
    ''' the first one wins.
    ''' </summary>
    Private Function AutoInsert(ByVal strValue As String, ByVal cat As Category) As Integer
        Dim ds As DataSet
        Dim id As Integer
        Select Case cat
            Case Category.Suburb
                ' The check runs before the insert so that repeated focus changes on the same text
                ' do not create duplicate rows.
                If Not clsDatabaseFunctions.SuburbCheck(strValue) Then
                    clsDatabaseFunctions.SuburbInsert(strValue)
                End If
                ds = clsDatabaseFunctions.SuburbGetDataset(strValue)
                id = ds.Tables(0).Rows(0).Item(0)
            Case Category.Postcode
                If Not clsDatabaseFunctions.PostcodeCheck(strValue) Then
                    clsDatabaseFunctions.PostcodeInsert(strValue)
                End If
                ds = clsDatabaseFunctions.PostcodeGetDataset(strValue)
                id = ds.Tables(0).Rows(0).Item(0)
            Case Category.State
                If Not clsDatabaseFunctions.StateCheck(strValue) Then
                    clsDatabaseFunctions.StateInsert(strValue)
                End If
                ds = clsDatabaseFunctions.StateGetDataset(strValue)
                id = ds.Tables(0).Rows(0).Item(0)
            Case Category.Country
                If Not clsDatabaseFunctions.CountryCheck(strValue) Then
                    ' The country code is the first three characters of the typed name; for
                    ' example, "Narnia" is stored with code "Nar". A name shorter than three
                    ' characters is used whole as its code.
                    clsDatabaseFunctions.CountryInsert(Mid(strValue, 1, 3), strValue)
                End If
                ds = clsDatabaseFunctions.CountryGetDataset(Mid(strValue, 1, 3), strValue)
                id = ds.Tables(0).Rows(0).Item(0)
        End Select

        Return id
    End Function

    ''' <summary>
    ''' Applies the stored default state. Column 2 of the single "State" default row holds a state
    ''' value that is looked up in the state table, and the combo is set only when exactly one state
    ''' matches. If there is no default row, or there are several, nothing changes.
    ''' </summary>
    Private Sub UpdateDefaults()
        'Defaults State
        Dim ds As DataSet = clsDatabaseFunctions.DefaultGetDataset("State")
        If ds.Tables(0).Rows.Count = 1 Then
            If Not String.IsNullOrEmpty(ds.Tables(0).Rows(0).Item(2)) Then
                Dim StateDs As DataSet = clsDatabaseFunctions.StateGetDataset(ds.Tables(0).Rows(0).Item(2))
                If StateDs.Tables(0).Rows.Count = 1 Then
                    cmbStates.Value = StateDs.Tables(0).Rows(0).Item(0)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only an existing address (a nonzero intAddID) is loaded. A zero ID keeps the defaults set
    ''' during Load. The row's columns map as follows: 1 and 2 are the text lines, 3 is the type, 4
    ''' is the suburb, 5 is the state, 6 is the postcode and 7 is the country.
    ''' </summary>
    Private Sub PopulateForm(ByVal intCoID As Int32, ByVal intAddID As Int32)
        If intAddID <> 0 Then
            Dim dt As New xAddressesDataSet
            Dim ad As New xAddressesDataAdapter
            ' Fill reads the address by ID and the code assumes at least one row comes back; an ID
            ' with no matching row makes Rows(0) throw.
            ad.Fill(dt, intAddID)
            cmbAddressTypes.Value = dt.Tables(0).Rows(0).Item(3)
            txtLine1.Text = dt.Tables(0).Rows(0).Item(1)
            txtLine2.Text = dt.Tables(0).Rows(0).Item(2)
            cmbSuburbs.Value = dt.Tables(0).Rows(0).Item(4)
            cmbPostcode.Value = dt.Tables(0).Rows(0).Item(6)
            cmbStates.Value = dt.Tables(0).Rows(0).Item(5)
            cmbCountries.Value = dt.Tables(0).Rows(0).Item(7)
        End If
    End Sub

    ''' <summary>
    ''' Scans the company's addresses for one whose column 8 equals the chosen type ID. It returns
    ''' that address's ID from column 0 at the first match, or 0 if there is none.
    ''' </summary>
    Private Function ValidateData(ByVal intType As Int32, ByVal intCoID As Int32) As Integer
        Dim ds As DataSet

        ds = clsDatabaseFunctions.AddressGetDataset(intCoID)
        Dim intAddID As Int32 = 0

        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            If intType = ds.Tables(0).Rows(i).Item(8) Then
                intAddID = ds.Tables(0).Rows(i).Item(0)
                Exit For
            End If
        Next

        Return intAddID
    End Function
#End Region

#Region "BUTTONS"

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnAddressType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As New frmAddressTypeEdit
        frm.ShowDialog()
        PoplulateAddressTypes()
    End Sub

    Private Sub btnSuburbs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuburbs.Click
        Dim frm As New frmSuburbEdit
        frm.ShowDialog()
        ' After the modal editor closes, the list is reloaded and gSuburbID is reselected; the
        ' other editor buttons follow the same pattern with their own globals.
        PoplulateSuburbs(gSuburbID)
    End Sub

    Private Sub btnPostcodes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPostcodes.Click
        Dim frm As New frmPostcodeEdit
        frm.ShowDialog()
        PoplulatePostcodes(gPostcodeID)
    End Sub

    Private Sub btnCountries_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCountries.Click
        Dim frm As New frmCountryEdit
        frm.ShowDialog()
        PoplulateCountries(gCountryID)
    End Sub

    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click
        ' Because the lookup is by type, saving an address whose type the company already has
        ' updates that record instead of adding a second one.
        Dim addid As Int32 = ValidateData(cmbAddressTypes.Value, gCompanyID)
        If addid > 0 Then
            ' The combo values are passed as they are, so a combo left without a selection sends
            ' whatever empty value the control holds.
            clsDatabaseFunctions.AddressUpdate(addid, txtLine1.Text, txtLine2.Text, cmbAddressTypes.Value, cmbSuburbs.Value, cmbStates.Value, cmbPostcode.Value, cmbCountries.Value, gCompanyID)
        Else
            clsDatabaseFunctions.AddressInsert(txtLine1.Text, txtLine2.Text, cmbAddressTypes.Value, cmbSuburbs.Value, cmbStates.Value, cmbPostcode.Value, cmbCountries.Value, gCompanyID)
        End If
        Me.Close()
    End Sub

    Private Sub btnState_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnState.Click
        Dim frm As New frmStateEdit
        frm.ShowDialog()
        PoplulateStates(gStateID)
    End Sub
#End Region

    ''' <summary>
    ''' The lists are bound first, then the default state is applied, and the stored address is
    ''' loaded last so its values take precedence over both defaults and the country fallback of 1.
    ''' </summary>
    Private Sub frmAddressEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        PoplulateAddressTypes()
        PoplulateSuburbs(0)
        PoplulatePostcodes(0)
        PoplulateStates(0)
        PoplulateCountries(0)
        UpdateDefaults()
        PopulateForm(gCompanyID, gAddressID)
    End Sub
End Class
