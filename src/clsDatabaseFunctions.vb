' Provides shared, stateless data access for the program's reference tables: two helpers that run
' raw SQL text over a fresh SQL Server connection, and per-table groups that read, insert, update
' and check rows through typed datasets and their adapters. Reads fill a vw-prefixed dataset with
' the caller's filter arguments and hand it back. Writes create a DeklaritTransaction, stage a
' change in an x-prefixed dataset, save it through the adapter and commit, then report success as
' a Boolean, turning any exception into False. Update-style writes first fill by ID and then edit
' the first row, so a save always follows a fill of the same dataset. The only shared state is the
' InstallationType field.
Imports ValtatiaGeneric
Imports Infragistics.Win.UltraWinGrid
Imports SteelManufacturingSystemBusinessFramework

Partial Public Class clsDatabaseFunctions

    ''' <summary>
    ''' With SQLServer as its only member, InstallationType can hold no other value.
    ''' </summary>
    Public Enum InstallationTypes
        SQLServer
    End Enum

    ' The program runs on SQL Server.
    Public Shared InstallationType As InstallationTypes = InstallationTypes.SQLServer

#Region "All-purpose Calls"

    ''' <summary>
    ''' Runs strqry as a command that returns no rows, on a connection opened for this call alone.
    ''' The returned DataSet is created empty and never filled, so callers learn only that no
    ''' exception was thrown; the affected-row count from ExecuteNonQuery is not kept.
    ''' </summary>
    Public Shared Function SQLExecuteNonQuery(ByVal strqry As String) As DataSet
        Dim DS As New DataSet()

        ' The Using block disposes the connection even when the command throws and the Close below
        ' is skipped, so a failing statement does not leave the connection open; the exception
        ' itself still reaches the caller.
        Using Con As New SqlClient.SqlConnection(ValtatiaGeneric.Configuration.ConnectionString)
            Dim DA As New SqlClient.SqlDataAdapter
            Dim Cmd As SqlClient.SqlCommand
            Con.Open()
            Cmd = New SqlClient.SqlCommand(strqry, Con)
            Cmd.CommandType = CommandType.Text
            Cmd.ExecuteNonQuery()
            Con.Close()
        End Using

        Return DS
    End Function


    ''' <summary>
    ''' Runs strqry and returns its results, with exceptions left to the caller. Fill adds one
    ''' DataTable per result set in order, named Table, Table1 and so on, so a batch of two SELECT
    ''' statements yields two tables.
    ''' </summary>
    Public Shared Function SQLExecuteDataset(ByVal strqry As String) As DataSet
        Dim DS As New DataSet()

        Using Con As New SqlClient.SqlConnection(ValtatiaGeneric.Configuration.ConnectionString)
            Dim DA As New SqlClient.SqlDataAdapter
            Dim Cmd As SqlClient.SqlCommand
            Con.Open()
            Cmd = New SqlClient.SqlCommand(strqry, Con)
            Cmd.CommandType = CommandType.Text
            ' The adapter receives a connection that is already open, so Fill uses it as is and
            ' leaves it open; the explicit Close and then the Using block release it.
            DA.SelectCommand = Cmd
            DA.Fill(DS)
            Con.Close()
        End Using

        Return DS
    End Function

#End Region

#Region "Configurations"

    ''' <summary>
    ''' Fills the configuration view filtered by key, value and PC and returns it; the fill is not
    ''' guarded, so a failure throws to the caller rather than returning an empty set.
    ''' </summary>
    Public Shared Function ConfigurationGetDataset(ByVal strKey As String, ByVal strValue As String, ByVal strPC As String) As DataSet
        Dim DS As New vwConfigurationsDataSet()
        Dim DA As New vwConfigurationsDataAdapter()
        DA.Fill(DS, strKey, strValue, strPC)


        Return DS
    End Function

    ''' <summary>
    ''' Adds one configuration row in memory and then writes it with Update; Commit runs only if
    ''' Update succeeded. Any exception from adding or saving the row is swallowed and reported as
    ''' False, with no message kept.
    ''' </summary>
    Public Shared Function ConfigurationInsert(ByVal strKey As String, ByVal txtValue As String, ByVal txtPC As String) As Boolean
        Dim Tx As New DeklaritTransaction()
        Dim DS As New xConfigurationsDataSet()
        Dim DA As New xConfigurationsDataAdapter()

        Try
            DS.xConfigurations.AddxConfigurationsRow(strKey, txtValue, txtPC)
            DA.Update(DS)
            Tx.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            DS.Dispose()
            Tx.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Loads the configuration row matching strKey, overwrites its value and PC, and saves it. Only
    ''' row 0 is changed; if the key matches nothing, indexing row 0 throws and the method returns
    ''' False without inserting, so a new key has to go through ConfigurationInsert.
    ''' </summary>
    Public Shared Function ConfigurationUpdate(ByVal strKey As String, ByVal strValue As String, ByVal strPC As String) As Boolean
        Dim Tx As New DeklaritTransaction()
        Dim DS As New xConfigurationsDataSet()
        Dim DA As New xConfigurationsDataAdapter()

        Try
            DA.Fill(DS, strKey)
            DS.xConfigurations(0).ConfigurationValue = strValue
            DS.xConfigurations(0).ConfigurationPC = strPC
            DA.Update(DS)
            Tx.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            DS.Dispose()
            Tx.Dispose()
        End Try
    End Function

#End Region

#Region "User"

    ''' <summary>
    ''' Fills the user view filtered by name, description and active flag and returns it, with fill
    ''' errors left to the caller.
    ''' </summary>
    Public Shared Function UsersGetDataset(ByVal strName As String, ByVal strDescription As String, ByVal blnIsActive As Boolean) As DataSet
        Dim DS As New vwUsersDataSet()
        Dim DA As New vwUsersDataAdapter()
        DA.Fill(DS, strName, strDescription, blnIsActive)


        Return DS
    End Function


    ''' <summary>
    ''' Adds one user row from the given values and saves it; strPassword is placed in the row
    ''' exactly as passed, with no transformation here. Any failure returns False.
    ''' </summary>
    Public Shared Function UsersInsert(ByVal strName As String, _
                                       ByVal strPassword As String, _
                                       ByVal IsActive As Boolean, _
                                       ByVal intPrivilegeID As Integer) As Boolean
        Dim Tx As New DeklaritTransaction()
        Dim DS As New xUsersDataSet()
        Dim DA As New xUsersDataAdapter()

        Try
            DS.xUsers.AddxUsersRow(strName, strPassword, IsActive, intPrivilegeID)
            DA.Update(DS)
            Tx.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            DS.Dispose()
            Tx.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Loads the user by intUserID, replaces name, password, active flag and privilege together,
    ''' and saves. All four fields are written on every call, so a caller changing only one must
    ''' pass the current values of the others; an unknown ID fails at row 0 and returns False.
    ''' </summary>
    Public Shared Function UsersUpdate(ByVal intUserID As Integer, _
                                        ByVal strName As String, _
                                       ByVal strPassword As String, _
                                       ByVal IsActive As Boolean, _
                                       ByVal intPrivilegeID As Integer) As Boolean
        Dim Tx As New DeklaritTransaction()
        Dim DS As New xUsersDataSet()
        Dim DA As New xUsersDataAdapter()

        Try
            DA.Fill(DS, intUserID)
            DS.xUsers(0).UserName = strName
            DS.xUsers(0).UserPassword = strPassword
            DS.xUsers(0).UserIsActive = IsActive
            DS.xUsers(0).PrivilegeID = intPrivilegeID
            DA.Update(DS)
            Tx.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            DS.Dispose()
            Tx.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Loads the user by ID and changes only the active flag, leaving name, password and privilege
    ''' as stored, so activation can be toggled without resupplying the other fields.
    ''' </summary>
    Public Shared Function UsersChangeStatus(ByVal intUserID As Integer, ByVal IsActive As Boolean) As Boolean
        Dim Tx As New DeklaritTransaction()
        Dim DS As New xUsersDataSet()
        Dim DA As New xUsersDataAdapter()

        Try
            DA.Fill(DS, intUserID)
            DS.xUsers(0).UserIsActive = IsActive
            DA.Update(DS)
            Tx.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            DS.Dispose()
            Tx.Dispose()
        End Try
    End Function

#End Region

#Region " Privileges "


    ''' <summary>
    ''' Fills the privilege view with a single description filter and returns it without catching
    ''' fill errors.
    ''' </summary>
    Public Shared Function PrivilegeGetDataset(ByVal strDescription As String) As DataSet
        Dim DS As New vwPrivilegesDataSet()
        Dim DA As New vwPrivilegesDataAdapter()
        DA.Fill(DS, strDescription)


        Return DS
    End Function


    ''' <summary>
    ''' Adds a privilege with the given level and description and saves it; any exception returns
    ''' False.
    ''' </summary>
    Public Shared Function PrivilegeInsert(ByVal intLevel As Integer, ByVal strDescription As String) As Boolean
        Dim Tx As New DeklaritTransaction()
        Dim DS As New xPrivilegesDataSet()
        Dim DA As New xPrivilegesDataAdapter()

        Try
            DS.xPrivileges.AddxPrivilegesRow(intLevel, strDescription)
            DA.Update(DS)
            Tx.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            DS.Dispose()
            Tx.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Loads the privilege by ID and rewrites both level and description before saving; an unknown
    ''' ID makes row 0 indexing throw, giving False.
    ''' </summary>
    Public Shared Function PrivilegeUpdate(ByVal intPrivilegeID As Integer, ByVal intLevel As Integer, ByVal strDescription As String) As Boolean
        Dim Tx As New DeklaritTransaction()
        Dim DS As New xPrivilegesDataSet()
        Dim DA As New xPrivilegesDataAdapter()

        Try
            DA.Fill(DS, intPrivilegeID)
            DS.xPrivileges(0).PrivilegeLevel = intLevel
            DS.xPrivileges(0).PrivilegeDescription = strDescription

            DA.Update(DS)
            Tx.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            DS.Dispose()
            Tx.Dispose()
        End Try

    End Function


#End Region

#Region "Company"

    ''' <summary>
    ''' Unlike the other read methods, a failed fill is caught: the message, prefixed with this
    ''' method's name, goes to LogError and the dataset is still returned, possibly empty or partly
    ''' filled, so callers cannot tell a failure from a search with no matches.
    ''' </summary>
    Public Shared Function CompanyGetDataset(ByVal strCode As String, ByVal strName As String, ByVal strType As String, ByVal blnIsActive As Boolean, ByVal blnShow As Boolean) As DataSet
        Dim DS As New vwCompaniesDataSet
        Dim DA As New vwCompaniesDataAdapter
        Try
            DA.Fill(DS, strCode, strName, strType, blnIsActive, blnShow)
        Catch ex As Exception
            LogError("CompanyGetDataset - " & ex.Message)
        End Try

        Return DS
    End Function

    ''' <summary>
    ''' Adds a company row and saves it. Now sits between the ABN and the active flag in the row
    ''' arguments, so each insert stamps that column with the local clock time at the moment the row
    ''' is built.
    ''' </summary>
    Public Shared Function CompanyInsert(ByVal strCode As String, _
                                         ByVal strName As String, _
                                         ByVal strABN As String, _
                                         ByVal blnIsActive As Boolean, _
                                         ByVal strNote As String, _
                                         ByVal intCoType As Integer, _
                                         ByVal strWebsite As String, _
                                         ByVal strEmail As String) As Boolean
        Dim Tx As New DeklaritTransaction()
        Dim DS As New xCompaniesDataSet()
        Dim DA As New xCompaniesDataAdapter()

        Try
            DS.xCompanies.AddxCompaniesRow(strCode, strName, strABN, Now, blnIsActive, strNote, intCoType, strWebsite, strEmail)
            DA.Update(DS)
            Tx.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            DS.Dispose()
            Tx.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Loads the company by intCoID, overwrites every field it sets, then saves. The column stamped
    ''' with Now at insert is not touched, so it keeps its original value; because all other listed
    ''' fields are replaced, callers must pass current values for those they leave unchanged.
    ''' </summary>
    Public Shared Function CompanyUpdate(ByVal intCoID As Integer, _
                                         ByVal strCode As String, _
                                         ByVal strName As String, _
                                         ByVal strABN As String, _
                                         ByVal blnIsActive As Boolean, _
                                         ByVal strNote As String, _
                                         ByVal intCoType As Integer, _
                                         ByVal strWebsite As String, _
                                         ByVal strEmail As String) As Boolean
        Dim Tx As New DeklaritTransaction()
        Dim DS As New xCompaniesDataSet()
        Dim DA As New xCompaniesDataAdapter()

        Try
            DA.Fill(DS, intCoID)
            DS.xCompanies(0).CompanyCode = strCode
            DS.xCompanies(0).CompanyName = strName
            DS.xCompanies(0).CompanyABN = strABN
            DS.xCompanies(0).CompanyIsActive = blnIsActive
            DS.xCompanies(0).CompanyNote = strNote
            DS.xCompanies(0).CompanyTypeID = intCoType
            DS.xCompanies(0).CompanyWebsite = strWebsite
            DS.xCompanies(0).CompanyEmail = strEmail

            DA.Update(DS)
            Tx.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            DS.Dispose()
            Tx.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Changes only the active flag of one company, leaving its other fields as stored; an unknown
    ''' ID returns False.
    ''' </summary>
    Public Shared Function CompanyChangeStatus(ByVal intCoID As Integer, ByVal blnIsActive As Boolean) As Boolean
        Dim Tx As New DeklaritTransaction()
        Dim DS As New xCompaniesDataSet()
        Dim DA As New xCompaniesDataAdapter()

        Try
            DA.Fill(DS, intCoID)
            DS.xCompanies(0).CompanyIsActive = blnIsActive
            DA.Update(DS)
            Tx.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            DS.Dispose()
            Tx.Dispose()
        End Try
    End Function

#End Region

#Region "Company Type"

    ''' <summary>
    ''' Fills the company type view by name and show flag and returns it, with fill errors left to
    ''' the caller.
    ''' </summary>
    Public Shared Function CompanyTypeGetDataset(ByVal strType As String, ByVal blnShow As Boolean) As DataSet

        Dim DS As New vwCompanyTypesDataSet()
        Dim DA As New vwCompanyTypesDataAdapter()
        DA.Fill(DS, strType, blnShow)

        Return DS
    End Function


    ''' <summary>
    ''' Adds a company type with its name and show flag and saves it; any exception returns False.
    ''' </summary>
    Public Shared Function CompanyTypeInsert(ByVal strName As String, ByVal blnShow As Boolean) As Boolean
        Dim Tx As New DeklaritTransaction()
        Dim DS As New xCompanyTypesDataSet()
        Dim DA As New xCompanyTypesDataAdapter()

        Try
            DS.xCompanyTypes.AddxCompanyTypesRow(strName, blnShow)
            DA.Update(DS)
            Tx.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            DS.Dispose()
            Tx.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Renames a company type; its show flag is left as stored, and an unknown ID returns False.
    ''' </summary>
    Public Shared Function CompanyTypeUpdate(ByVal intCoTypeID As Integer, ByVal strName As String) As Boolean
        Dim Tx As New DeklaritTransaction()
        Dim DS As New xCompanyTypesDataSet()
        Dim DA As New xCompanyTypesDataAdapter()

        Try
            DA.Fill(DS, intCoTypeID)
            DS.xCompanyTypes(0).CompanyTypeName = strName
            DA.Update(DS)
            Tx.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            DS.Dispose()
            Tx.Dispose()
        End Try
    End Function

#End Region

#Region "Address Type"
    ''' <summary>
    ''' Same shape as CompanyTypeGetDataset, over address types: filter by name and show flag, fill
    ''' errors unguarded.
    ''' </summary>
    Public Shared Function AddressTypeGetDataset(ByVal strType As String, ByVal blnShow As Boolean) As DataSet
        Dim DS As New vwAddressTypesDataSet()
        Dim DA As New vwAddressTypesDataAdapter()
        DA.Fill(DS, strType, blnShow)
        Return DS
    End Function

    ''' <summary>
    ''' Adds an address type with name and show flag; any failure returns False.
    ''' </summary>
    Public Shared Function AddressTypeInsert(ByVal strName As String, ByVal blnShow As Boolean) As Boolean
        Dim Tx As New DeklaritTransaction()
        Dim DS As New xAddressTypesDataSet()
        Dim DA As New xAddressTypesDataAdapter()

        Try
            DS.xAddressTypes.AddxAddressTypesRow(strName, blnShow)
            DA.Update(DS)
            Tx.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            DS.Dispose()
            Tx.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Renames an address type and also sets its show flag to True, so editing a hidden type makes
    ''' it shown again; AddressTypeUpdateStatus can hide it afterwards.
    ''' </summary>
    Public Shared Function AddressTypeUpdate(ByVal intTypeID As Integer, ByVal strName As String) As Boolean
        Dim Tx As New DeklaritTransaction()
        Dim DS As New xAddressTypesDataSet()
        Dim DA As New xAddressTypesDataAdapter()

        Try
            DA.Fill(DS, intTypeID)
            DS.xAddressTypes(0).AddressTypeName = strName
            DS.xAddressTypes(0).AddressTypeShow = True
            DA.Update(DS)
            Tx.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            DS.Dispose()
            Tx.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' blnIsActive is a String converted with CBool: "True" or "False" in any case and numeric text
    ''' such as "0" or "1" convert, while other text throws InvalidCastException, which is caught
    ''' and returns False without saving.
    ''' </summary>
    Public Shared Function AddressTypeUpdateStatus(ByVal intTypeID As Integer, ByVal blnIsActive As String) As Boolean
        Dim Tx As New DeklaritTransaction()
        Dim DS As New xAddressTypesDataSet()
        Dim DA As New xAddressTypesDataAdapter()

        Try
            DA.Fill(DS, intTypeID)
            DS.xAddressTypes(0).AddressTypeShow = CBool(blnIsActive)
            DA.Update(DS)
            Tx.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            DS.Dispose()
            Tx.Dispose()
        End Try
    End Function
#End Region

#Region "Suburb"
    ''' <summary>
    ''' Reports whether any suburb row matches strSuburb: one or more rows gives True, zero gives
    ''' False. The fill runs before the Try, so database errors reach the caller; the Try covers
    ''' only the row count. This check uses vwcSuburbsDataSet, while SuburbGetDataset uses
    ''' vwSuburbsDataSet.
    ''' </summary>
    Public Shared Function SuburbCheck(ByVal strSuburb As String) As Boolean
        Dim DS As New vwcSuburbsDataSet()
        Dim DA As New vwcSuburbsDataAdapter()
        DA.Fill(DS, strSuburb)
        Try
            If DS.Tables(0).Rows.Count >= 1 Then
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try

        Return False

    End Function

    ''' <summary>
    ''' Fills the suburb view by name and returns it, with errors left to the caller.
    ''' </summary>
    Public Shared Function SuburbGetDataset(ByVal strSuburb As String) As DataSet
        Dim DS As New vwSuburbsDataSet()
        Dim DA As New vwSuburbsDataAdapter()
        DA.Fill(DS, strSuburb)
        Return DS
    End Function

    ''' <summary>
    ''' Adds a suburb by name only and saves it; no existence check happens here, since SuburbCheck
    ''' is a separate call.
    ''' </summary>
    Public Shared Function SuburbInsert(ByVal strName As String) As Boolean
        Dim Tx As New DeklaritTransaction()
        Dim DS As New xSuburbsDataSet()
        Dim DA As New xSuburbsDataAdapter()

        Try
            DS.xSuburbs.AddxSuburbsRow(strName)
            DA.Update(DS)
            Tx.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            DS.Dispose()
            Tx.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Renames the suburb with the given ID; an unknown ID gives False.
    ''' </summary>
    Public Shared Function SuburbUpdate(ByVal intID As Integer, ByVal strName As String) As Boolean
        Dim Tx As New DeklaritTransaction()
        Dim DS As New xSuburbsDataSet()
        Dim DA As New xSuburbsDataAdapter()

        Try
            DA.Fill(DS, intID)
            DS.xSuburbs(0).SuburbName = strName
            DA.Update(DS)
            Tx.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            DS.Dispose()
            Tx.Dispose()
        End Try
    End Function
#End Region

#Region "Postcode"

    ''' <summary>
    ''' Same pattern as SuburbCheck, over postcodes, but it uses the same view dataset and filter as
    ''' PostcodeGetDataset, so the check and the fetch select rows the same way.
    ''' </summary>
    Public Shared Function PostcodeCheck(ByVal strPostcode As String) As Boolean
        Dim DS As New vwPostcodesDataSet()
        Dim DA As New vwPostcodesDataAdapter()
        DA.Fill(DS, strPostcode)
        Try
            If DS.Tables(0).Rows.Count >= 1 Then
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try

        Return False

    End Function

    ''' <summary>
    ''' Returns the postcode view filled by strPostcode; the row count of its first table is what
    ''' PostcodeCheck tests.
    ''' </summary>
    Public Shared Function PostcodeGetDataset(ByVal strPostcode As String) As DataSet
        Dim DS As New vwPostcodesDataSet()
        Dim DA As New vwPostcodesDataAdapter()
        DA.Fill(DS, strPostcode)
        Return DS
    End Function

    ''' <summary>
    ''' Adds a postcode from strNo and saves it; any failure returns False.
    ''' </summary>
    Public Shared Function PostcodeInsert(ByVal strNo As String) As Boolean
        Dim Tx As New DeklaritTransaction()
        Dim DS As New xPostcodesDataSet()
        Dim DA As New xPostcodesDataAdapter()

        Try
            DS.xPostcodes.AddxPostcodesRow(strNo)
            DA.Update(DS)
            Tx.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            DS.Dispose()
            Tx.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Replaces the number of the postcode with the given ID; an unknown ID gives False.
    ''' </summary>
    Public Shared Function PostcodeUpdate(ByVal intID As Integer, ByVal strNo As String) As Boolean
        Dim Tx As New DeklaritTransaction()
        Dim DS As New xPostcodesDataSet()
        Dim DA As New xPostcodesDataAdapter()

        Try
            DA.Fill(DS, intID)
            DS.xPostcodes(0).PostcodeNumber = strNo
            DA.Update(DS)
            Tx.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            DS.Dispose()
            Tx.Dispose()
        End Try

    End Function
#End Region

#Region "States"
    ''' <summary>
    ''' Same pattern as PostcodeCheck, over states, sharing its view dataset and filter with
    ''' StateGetDataset.
    ''' </summary>
    Public Shared Function StateCheck(ByVal strState As String) As Boolean
        Dim DS As New vwStatesDataSet()
        Dim DA As New vwStatesDataAdapter()
        DA.Fill(DS, strState)
        Try
            If DS.Tables(0).Rows.Count >= 1 Then
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try

        Return False

    End Function

    ''' <summary>
    ''' Fills the state view by name and returns it, with fill errors left to the caller.
    ''' </summary>
    Public Shared Function StateGetDataset(ByVal strState As String) As DataSet
        Dim DS As New vwStatesDataSet()
        Dim DA As New vwStatesDataAdapter()
        DA.Fill(DS, strState)
        Return DS
    End Function

    ''' <summary>
    ''' Adds a state by name and saves it; any failure returns False.
    ''' </summary>
    Public Shared Function StateInsert(ByVal strName As String) As Boolean
        Dim Tx As New DeklaritTransaction()
        Dim DS As New xStatesDataSet()
        Dim DA As New xStatesDataAdapter()

        Try
            DS.xStates.AddxStatesRow(strName)
            DA.Update(DS)
            Tx.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            DS.Dispose()
            Tx.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Renames the state with the given ID; an unknown ID makes row 0 indexing throw and returns
    ''' False.
    ''' </summary>
    Public Shared Function StateUpdate(ByVal intID As Integer, ByVal strName As String) As Boolean
        Dim Tx As New DeklaritTransaction()
        Dim DS As New xStatesDataSet()
        Dim DA As New xStatesDataAdapter()

        Try
            DA.Fill(DS, intID)
            DS.xStates(0).StateName = strName
            DA.Update(DS)
            Tx.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            DS.Dispose()
            Tx.Dispose()
        End Try

    End Function
#End Region

#Region "Countries"
    ''' <summary>
    ''' Passes an empty first filter and the country as the second, then reports whether any row
    ''' came back; as in the other checks, the fill is outside the Try, so its errors reach the
    ''' caller.
    ''' </summary>
    Public Shared Function CountryCheck(ByVal strCountry As String) As Boolean
        Dim DS As New vwCountriesDataSet()
        Dim DA As New vwCountriesDataAdapter()
        DA.Fill(DS, "", strCountry)
        Try
            If DS.Tables(0).Rows.Count >= 1 Then
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try

        Return False
    End Function


#End Region

End Class
