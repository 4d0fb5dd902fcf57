' Static data-access helpers for countries, addresses, salutations, defaults, statuses, contacts,
' licenses, license-server entries, departments and attachments, each built on a generated typed
' dataset and its matching data adapter. Most read methods create a dataset, fill it through its
' adapter with the caller's filter values, and return the filled dataset to the caller, which then
' owns it. Most write methods follow one pattern: create a deklaritTransaction, either add a new
' row or load the existing row by key and overwrite its columns, push the change with the
' adapter's Update, then Commit. They report True on success and False when an exception is
' caught. Each call builds its own dataset and adapter, so the methods share no state and need no
' calling order.
Imports System.Data.SqlClient
Imports Microsoft.Practices.CompositeUI
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports ValtatiaGeneric
Imports DeKlarit.Resources.ResourceAccess
Imports SteelManufacturingSystemBusinessFramework

Partial Public Class clsDatabaseFunctions
#Region " Country "

    ''' <summary>
    ''' Passes both filter strings straight to the view adapter's Fill. Nothing here disposes the
    ''' returned dataset, so the caller must release it when done.
    ''' </summary>
    Public Shared Function CountryGetDataset(ByVal strCode As String, ByVal strCountry As String) As DataSet
        Dim objDS As New vwCountriesDataSet
        Dim objDA As New vwCountriesDataAdapter

        objDA.Fill(objDS, strCode, strCountry)

        Return objDS
    End Function

    ''' <summary>
    ''' Builds a one-row dataset in memory and lets the adapter's Update write it. Any exception,
    ''' such as a rejected value, is swallowed and turned into False, so callers get no error
    ''' detail.
    ''' </summary>
    Public Shared Function CountryInsert(ByVal strCode As String, ByVal strName As String) As Boolean
        Dim transaction As New deklaritTransaction
        Dim objDSxDefault As New xCountriesDataSet
        Dim objDAxDefault As New xCountriesDataAdapter
        Try
            objDSxDefault.xCountries.AddxCountriesRow(strCode, strName)
            objDAxDefault.Update(objDSxDefault)
            ' Commit is reached only after Update returns without throwing. A failure jumps to the
            ' Catch, and the transaction is then disposed without a commit.
            transaction.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ' Runs on both success and failure, after the return value has been decided, so the
            ' dataset and transaction are released on every path.
            objDSxDefault.Dispose()
            transaction.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Loads the country by its ID, then overwrites both columns on the first row returned. If the
    ''' ID matches nothing, the table is empty and reading row 0 throws. The method then returns
    ''' False without writing anything.
    ''' </summary>
    Public Shared Function CountryUpdate(ByVal intID As Integer, ByVal strCode As String, ByVal strName As String) As Boolean
        Dim transaction As New deklaritTransaction
        Dim objDSxDefault As New xCountriesDataSet
        Dim objDAxDefault As New xCountriesDataAdapter
        Try
            objDAxDefault.Fill(objDSxDefault, intID)

            objDSxDefault.xCountries(0).CountryCode = strCode
            objDSxDefault.xCountries(0).CountryName = strName

            objDAxDefault.Update(objDSxDefault)
            transaction.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            objDSxDefault.Dispose()
            transaction.Dispose()
        End Try
    End Function
#End Region

#Region " Address "

    ''' <summary>
    ''' The ID arrives as text and is converted with CInt before filling, so "12" becomes 12.
    ''' Non-numeric text throws out of this method, because there is no Try here.
    ''' </summary>
    Public Shared Function AddressGetDataset(ByVal intCoID As String) As DataSet
        Dim objDS As New vwAddressDataSet
        Dim objDA As New vwAddressDataAdapter

        objDA.Fill(objDS, CInt(intCoID))

        Return objDS
    End Function

    ''' <summary>
    ''' The eight values go to AddxAddressesRow by position. Swapping two integer arguments, for
    ''' example the suburb and state IDs, compiles and saves without error but stores each value in
    ''' the wrong column.
    ''' </summary>
    Public Shared Function AddressInsert(ByVal strLine1 As String, ByVal strLine2 As String, ByVal intTypeID As Integer, ByVal intSuburbID As Integer, ByVal intStateID As Integer, ByVal intPostcodeID As Integer, ByVal intCountryID As Integer, ByVal intCoID As Integer) As Boolean
        Dim transaction As New deklaritTransaction
        Dim objDSxDefault As New xAddressesDataSet
        Dim objDAxDefault As New xAddressesDataAdapter
        Try
            objDSxDefault.xAddresses.AddxAddressesRow(strLine1, strLine2, intTypeID, intSuburbID, intStateID, intPostcodeID, intCountryID, intCoID)
            objDAxDefault.Update(objDSxDefault)
            transaction.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            objDSxDefault.Dispose()
            transaction.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Every column of the fetched row is overwritten, so callers must pass the full current
    ''' address, not only the changed parts. An ID that matches nothing leaves no row 0, and the
    ''' call returns False.
    ''' </summary>
    Public Shared Function AddressUpdate(ByVal intAddressD As Integer, ByVal strLine1 As String, ByVal strLine2 As String, ByVal intTypeID As Integer, ByVal intSuburbID As Integer, ByVal intStateID As Integer, ByVal intPostcodeID As Integer, ByVal intCountryID As Integer, ByVal intCoID As Integer) As Boolean
        Dim transaction As New deklaritTransaction
        Dim objDSxDefault As New xAddressesDataSet
        Dim objDAxDefault As New xAddressesDataAdapter
        Try
            objDAxDefault.Fill(objDSxDefault, intAddressD)

            objDSxDefault.xAddresses(0).AddressLine1 = strLine1
            objDSxDefault.xAddresses(0).AddressLine2 = strLine2

            objDSxDefault.xAddresses(0).SuburbID = intSuburbID
            objDSxDefault.xAddresses(0).StateID = intStateID
            objDSxDefault.xAddresses(0).AddressTypeID = intTypeID
            objDSxDefault.xAddresses(0).PostcodeID = intPostcodeID
            objDSxDefault.xAddresses(0).CountryID = intCountryID
            objDSxDefault.xAddresses(0).CompanyID = intCoID

            objDAxDefault.Update(objDSxDefault)
            transaction.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            objDSxDefault.Dispose()
            transaction.Dispose()
        End Try
    End Function

#End Region

#Region " Salutation "

    ''' <summary>
    ''' Filters the salutation view by the single text value and returns the filled dataset to the
    ''' caller.
    ''' </summary>
    Public Shared Function SalutationGetDataset(ByVal strSalutation As String) As DataSet
        Dim objDS As New vwSaluteDataSet
        Dim objDA As New vwSaluteDataAdapter

        objDA.Fill(objDS, strSalutation)

        Return objDS
    End Function

    Public Shared Function SalutationInsert(ByVal strSalutation As String) As Boolean
        Dim transaction As New deklaritTransaction
        Dim objDSxDefault As New xSalutationDataSet
        Dim objDAxDefault As New xSalutationDataAdapter
        Try
            objDSxDefault.xSalutation.AddxSalutationRow(strSalutation)
            objDAxDefault.Update(objDSxDefault)
            transaction.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            objDSxDefault.Dispose()
            transaction.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Uses the same fetch, modify, update pattern as the other Update methods and changes only the
    ''' salutation name on the first row found for the ID.
    ''' </summary>
    Public Shared Function SalutationUpdate(ByVal intSalutationID As Integer, ByVal strSalutation As String) As Boolean
        Dim transaction As New deklaritTransaction
        Dim objDSxDefault As New xSalutationDataSet
        Dim objDAxDefault As New xSalutationDataAdapter
        Try
            objDAxDefault.Fill(objDSxDefault, intSalutationID)

            objDSxDefault.xSalutation(0).SalutationName = strSalutation

            objDAxDefault.Update(objDSxDefault)
            transaction.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            objDSxDefault.Dispose()
            transaction.Dispose()
        End Try
    End Function
#End Region

#Region " Defaults "

    ''' <summary>
    ''' Looks up defaults by key text through the view adapter.
    ''' </summary>
    Public Shared Function DefaultGetDataset(ByVal strKey As String) As DataSet
        Dim objDS As New vwDefaultsDataSet
        Dim objDA As New vwDefaultsDataAdapter

        objDA.Fill(objDS, strKey)

        Return objDS
    End Function

    Public Shared Function DefaultInsert(ByVal strKey As String, ByVal strValue As String) As Boolean
        Dim transaction As New deklaritTransaction
        Dim objDSxDefault As New xDefaultsDataSet
        Dim objDAxDefault As New xDefaultsDataAdapter
        Try
            objDSxDefault.xDefaults.AddxDefaultsRow(strKey, strValue)
            objDAxDefault.Update(objDSxDefault)
            transaction.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            objDSxDefault.Dispose()
            transaction.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Both key and value are replaced, so this call can rename a default as well as change its
    ''' value.
    ''' </summary>
    Public Shared Function DefaultUpdate(ByVal intDefaultID As Integer, ByVal strKey As String, ByVal strValue As String) As Boolean
        Dim transaction As New deklaritTransaction
        Dim objDSxDefault As New xDefaultsDataSet
        Dim objDAxDefault As New xDefaultsDataAdapter
        Try
            objDAxDefault.Fill(objDSxDefault, intDefaultID)

            objDSxDefault.xDefaults(0).DefaultKey = strKey
            objDSxDefault.xDefaults(0).DefaultValue = strValue

            objDAxDefault.Update(objDSxDefault)
            transaction.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            objDSxDefault.Dispose()
            transaction.Dispose()
        End Try
    End Function
#End Region

#Region " Status "

    ''' <summary>
    ''' Reads from the table dataset rather than a view, and passes no filter argument to Fill, so
    ''' every status row is loaded.
    ''' </summary>
    Public Shared Function StatusGetAllDataset() As DataSet
        Dim objDS As New xStatusDataSet
        Dim objDA As New xStatusDataAdapter

        objDA.Fill(objDS)

        Return objDS
    End Function

    ''' <summary>
    ''' Returns the first column of the match only when the view yields exactly one row. With no
    ''' match, or with two or more matches such as two statuses sharing the text, it returns 0. Any
    ''' exception also returns 0, so 0 means both "not found" and "failed".
    ''' </summary>
    Public Shared Function StatusCheck(ByVal strStatus As String) As Integer
        Dim objDS As New vwStatusDataSet
        Dim objDA As New vwStatusDataAdapter

        Try
            objDA.Fill(objDS, strStatus)
            If objDS.Tables(0).Rows.Count = 1 Then
                ' CInt converts the first column of the single row. A value that cannot convert
                ' throws, is caught below, and gives 0.
                Return CInt(objDS.Tables(0).Rows(0)(0))
            End If
            Return 0
        Catch ex As Exception
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' An ID of 0 searches the view by status text. Any other ID, including a negative one, loads
    ''' the table by ID and ignores the text. The declared type is DataSet because the two branches
    ''' create different typed datasets, so callers must check the concrete type before using typed
    ''' members.
    ''' </summary>
    Public Shared Function StatusGetDataset(ByVal ID As Integer, ByVal strStatus As String) As DataSet
        Dim objDS As DataSet

        If ID = 0 Then
            objDS = New vwStatusDataSet
            Dim objDA As New vwStatusDataAdapter
            objDA.Fill(objDS, strStatus)
        Else
            objDS = New xStatusDataSet
            Dim objDA As New xStatusDataAdapter
            objDA.Fill(objDS, ID)
        End If


        Return objDS
    End Function

    ''' <summary>
    ''' Follows the same insert pattern, supplying only the status text to the new row.
    ''' </summary>
    Public Shared Function StatusInsert(ByVal strStatus As String) As Boolean
        Dim transaction As New deklaritTransaction
        Dim objDSxDefault As New xStatusDataSet
        Dim objDAxDefault As New xStatusDataAdapter
        Try
            objDSxDefault.xStatus.AddxStatusRow(strStatus)
            objDAxDefault.Update(objDSxDefault)
            transaction.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            objDSxDefault.Dispose()
            transaction.Dispose()
        End Try
    End Function
    Public Sub StatusUpdate(ByVal strStatus As String)

    End Sub


#End Region

#Region " Contacts "


    ''' <summary>
    ''' Fills the contacts view using code, first name and last name, and returns the filled
    ''' dataset.
    ''' </summary>
    Public Shared Function ContactGetDataset(ByVal intCoID As String, ByVal strCode As String, ByVal strFirstName As String, ByVal strLastName As String) As DataSet
        Dim objDS As New vwContactsDataSet
        Dim objDA As New vwContactsDataAdapter

        objDA.Fill(objDS, strCode, strFirstName, strLastName)

        Return objDS
    End Function


    ''' <summary>
    ''' Converts the company ID text with CLng, so non-numeric input throws here before the
    ''' per-company contacts view is filled.
    ''' </summary>
    Public Shared Function ContactForCompanyGetDataset(ByVal intCoID As String) As DataSet
        Dim objDS As New vwcContactsDataSet
        Dim objDA As New vwcContactsDataAdapter

        objDA.Fill(objDS, CLng(intCoID))

        Return objDS
    End Function

    ''' <summary>
    ''' The sixteen values go to AddxContactsRow by position, so the caller's argument order must
    ''' match exactly. Many of them are adjacent strings, and swapping two of them, say phone and
    ''' mobile, compiles and saves without complaint.
    ''' </summary>
    Public Shared Function ContactInsert(ByVal strCode As String, ByVal strPosition As String, ByVal strFirstName As String, ByVal strLastName As String, ByVal strInitials As String, ByVal strPhone1 As String, ByVal strphone2 As String, ByVal strMobile As String, ByVal strFax As String, ByVal strEmail As String, ByVal strNote As String, ByVal blnIsActive As Boolean, ByVal intSaluteID As Integer, ByVal intCoID As Integer, ByVal intDepartmentID As Integer, ByVal bytePicture As Byte()) As Boolean
        Dim transaction As New deklaritTransaction
        Dim objDSxDefault As New xContactsDataSet
        Dim objDAxDefault As New xContactsDataAdapter
        Try
            objDSxDefault.xContacts.AddxContactsRow(strCode, strPosition, strFirstName, strLastName, strInitials, strPhone1, strphone2, strMobile, strFax, strEmail, strNote, blnIsActive, intSaluteID, intCoID, intDepartmentID, bytePicture)
            objDAxDefault.Update(objDSxDefault)
            transaction.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            objDSxDefault.Dispose()
            transaction.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Overwrites every contact column, including the picture, so the caller must pass the current
    ''' picture to keep it. ContactUpdateStatus and ContactUpdatePicture each change a single column
    ''' instead.
    ''' </summary>
    Public Shared Function ContactUpdate(ByVal intContactID As Integer, ByVal strCode As String, ByVal strPosition As String, ByVal strFirstName As String, ByVal strLastName As String, ByVal strInitials As String, ByVal strPhone1 As String, ByVal strphone2 As String, ByVal strMobile As String, ByVal strFax As String, ByVal strEmail As String, ByVal strNote As String, ByVal blnIsActive As Boolean, ByVal intSaluteID As Integer, ByVal intCoID As Integer, ByVal intDepartmentID As Integer, ByVal bytePicture As Byte()) As Boolean
        Dim transaction As New deklaritTransaction
        Dim objDSxDefault As New xContactsDataSet
        Dim objDAxDefault As New xContactsDataAdapter
        Try
            objDAxDefault.Fill(objDSxDefault, intContactID)

            objDSxDefault.xContacts(0).ContactCode = strCode
            objDSxDefault.xContacts(0).ContactPosition = strPosition
            objDSxDefault.xContacts(0).ContactFirstName = strFirstName
            objDSxDefault.xContacts(0).ContactLastName = strLastName
            objDSxDefault.xContacts(0).ContactInitials = strInitials
            objDSxDefault.xContacts(0).ContactPhone1 = strPhone1
            objDSxDefault.xContacts(0).ContactPhone2 = strphone2
            objDSxDefault.xContacts(0).ContactMobile = strMobile
            objDSxDefault.xContacts(0).ContactFax = strFax
            objDSxDefault.xContacts(0).ContactEmail = strEmail
            objDSxDefault.xContacts(0).ContactNote = strNote
            objDSxDefault.xContacts(0).ContactIsActive = blnIsActive
            objDSxDefault.xContacts(0).SalutationID = intSaluteID
            objDSxDefault.xContacts(0).CompanyID = intCoID
            objDSxDefault.xContacts(0).DepartmentID = intDepartmentID
            objDSxDefault.xContacts(0).ContactPicture = bytePicture

            objDAxDefault.Update(objDSxDefault)
            transaction.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            objDSxDefault.Dispose()
            transaction.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Changes only the active flag and leaves every other column as loaded. Use this when a
    ''' contact only needs enabling or disabling.
    ''' </summary>
    Public Shared Function ContactUpdateStatus(ByVal intContactID As Integer, ByVal blnIsActive As Boolean) As Boolean
        Dim transaction As New deklaritTransaction
        Dim objDSxDefault As New xContactsDataSet
        Dim objDAxDefault As New xContactsDataAdapter
        Try
            objDAxDefault.Fill(objDSxDefault, intContactID)
            objDSxDefault.xContacts(0).ContactIsActive = blnIsActive
            objDAxDefault.Update(objDSxDefault)
            transaction.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            objDSxDefault.Dispose()
            transaction.Dispose()
        End Try
    End Function


    ''' <summary>
    ''' Replaces only the picture bytes of the contact found by ID.
    ''' </summary>
    Public Shared Function ContactUpdatePicture(ByVal intContactID As Integer, ByVal bytePicture As Byte()) As Boolean
        Dim transaction As New deklaritTransaction
        Dim objDSxDefault As New xContactsDataSet
        Dim objDAxDefault As New xContactsDataAdapter
        Try
            objDAxDefault.Fill(objDSxDefault, intContactID)
            objDSxDefault.xContacts(0).ContactPicture = bytePicture
            objDAxDefault.Update(objDSxDefault)
            transaction.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            objDSxDefault.Dispose()
            transaction.Dispose()
        End Try
    End Function


#End Region

#Region "License"

    ''' <summary>
    ''' Filters the licenses view by both key and value.
    ''' </summary>
    Public Shared Function LicenseGetDataset(ByVal strKey As String, ByVal strValue As String) As DataSet
        Dim objDS As New vwLicensesDataSet
        Dim objDA As New vwLicensesDataAdapter

        objDA.Fill(objDS, strKey, strValue)

        Return objDS
    End Function

    Public Shared Function LicenseInsert(ByVal strKey As String, ByVal strValue As String) As Boolean
        Dim transaction As New deklaritTransaction
        Dim objDSxDefault As New xLicensesDataSet
        Dim objDAxDefault As New xLicensesDataAdapter
        Try
            ' The current time is formatted to text and parsed back with CDate, which drops
            ' fractional seconds, so 14:03:07.825 is stored as 14:03:07.
            objDSxDefault.xLicenses.AddxLicensesRow(strKey, strValue, CDate(Format(Date.Now, "dd/MM/yyyy HH:mm:ss")))
            objDAxDefault.Update(objDSxDefault)
            transaction.Commit()

            Return True
        Catch ex As Exception
            Return False
        Finally
            objDSxDefault.Dispose()
            transaction.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' This method finds the row by its key text rather than a numeric ID and changes only the
    ''' value column. An unknown key leaves no row 0, and the call returns False.
    ''' </summary>
    Public Shared Function LicenseUpdate(ByVal strKey As String, ByVal strValue As String) As Boolean
        Dim transaction As New deklaritTransaction
        Dim objDSxDefault As New xLicensesDataSet
        Dim objDAxDefault As New xLicensesDataAdapter
        Try
            objDAxDefault.Fill(objDSxDefault, strKey)

            objDSxDefault.xLicenses(0).LicenseValue = strValue

            objDAxDefault.Update(objDSxDefault)
            transaction.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            objDSxDefault.Dispose()
            transaction.Dispose()
        End Try
    End Function


    ''' <summary>
    ''' Returns every license-server row, since Fill gets no filter.
    ''' </summary>
    Public Shared Function LicenseSerGetDataset() As DataSet
        Dim objDS As New xLicenseServerDataSet
        Dim objDA As New xLicenseServerDataAdapter

        objDA.Fill(objDS)

        Return objDS
    End Function

    Public Shared Function LicenseSerInsert(ByVal strKey As String, ByVal strValue As String) As Boolean
        Dim transaction As New deklaritTransaction
        Dim objDSxDefault As New xLicenseServerDataSet
        Dim objDAxDefault As New xLicenseServerDataAdapter
        Try
            objDSxDefault.xLicenseServer.AddxLicenseServerRow(strKey, strValue, CDate(Format(Date.Now, "dd/MM/yyyy HH:mm:ss")))
            objDAxDefault.Update(objDSxDefault)
            transaction.Commit()
            Return True
        Catch ex As Exception
            ' This insert rethrows instead of returning False, so a failure reaches the caller as
            ' an exception and the method never returns False. The Finally block still disposes
            ' both objects before the exception leaves.
            Throw (ex)
        Finally
            objDSxDefault.Dispose()
            transaction.Dispose()
        End Try
    End Function


    ''' <summary>
    ''' Looks up the license-server row by key text and replaces only its value.
    ''' </summary>
    Public Shared Function LicenseSerUpdate(ByVal strKey As String, ByVal strValue As String) As Boolean
        Dim transaction As New deklaritTransaction
        Dim objDSxDefault As New xLicenseServerDataSet
        Dim objDAxDefault As New xLicenseServerDataAdapter
        Try
            objDAxDefault.Fill(objDSxDefault, strKey)

            objDSxDefault.xLicenseServer(0).LicenseServerValue = strValue

            objDAxDefault.Update(objDSxDefault)
            transaction.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            objDSxDefault.Dispose()
            transaction.Dispose()
        End Try
    End Function

#End Region

#Region "Department"
    ''' <summary>
    ''' Code, name and the active flag are all passed to Fill as filters. If filling fails, the
    ''' exception is swallowed and the function ends without a Return. The caller then receives
    ''' Nothing and must check for it.
    ''' </summary>
    Public Shared Function DepartmentGetDataset(ByVal strDepartmentCode As String, ByVal strDepartmentName As String, ByVal blnIsActive As Boolean) As DataSet
        Try
            Dim objdsdepartment As New vwDepartmentDataSet
            Dim objdadepartment As New vwDepartmentDataAdapter
            objdadepartment.Fill(objdsdepartment, strDepartmentCode, strDepartmentName, blnIsActive)
            Return objdsdepartment
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Adds a department with its code, name and active flag in a single row.
    ''' </summary>
    Public Shared Function DepartmentInsert(ByVal strDepartmentCode As String, ByVal strDepartmentName As String, ByVal blnIsActive As Boolean) As Boolean
        Dim objdeklaritTransaction As New deklaritTransaction

        Dim objDSxDepartment As New xDepartmentDataSet
        Dim objDAxDepartment As New xDepartmentDataAdapter

        Try
            objDSxDepartment.xDepartment.AddxDepartmentRow(strDepartmentCode, strDepartmentName, blnIsActive)
            objDAxDepartment.Update(objDSxDepartment)

            objdeklaritTransaction.Commit()
            Return True
        Catch ex As Exception

            Return False
        Finally

            objDSxDepartment.Dispose()
            objdeklaritTransaction.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Changes code and name only, leaving the stored active flag untouched. DepartmentUpdateStatus
    ''' changes that column.
    ''' </summary>
    Public Shared Function DepartmentUpdate(ByVal intDepartmentID As Integer, ByVal strDepartmentCode As String, ByVal strDepartmentName As String) As Boolean
        Dim objdeklaritTransaction As New deklaritTransaction

        Dim objDSxDepartment As New xDepartmentDataSet
        Dim objDAxDepartment As New xDepartmentDataAdapter

        Try
            objDAxDepartment.Fill(objDSxDepartment, intDepartmentID)

            objDSxDepartment.xDepartment(0).DepartmentCode = strDepartmentCode
            objDSxDepartment.xDepartment(0).DepartmentName = strDepartmentName

            objDAxDepartment.Update(objDSxDepartment)
            objdeklaritTransaction.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            objDSxDepartment.Dispose()
            objdeklaritTransaction.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Loads the department by ID and sets only its active flag.
    ''' </summary>
    Public Shared Function DepartmentUpdateStatus(ByVal intDepartmentID As Integer, ByVal blnIsActive As Boolean) As Boolean
        Dim objdeklaritTransaction As New deklaritTransaction

        Dim objDSxDepartment As New xDepartmentDataSet
        Dim objDAxDepartment As New xDepartmentDataAdapter

        Try
            objDAxDepartment.Fill(objDSxDepartment, intDepartmentID)

            objDSxDepartment.xDepartment(0).DepartmentIsActive = blnIsActive

            objDAxDepartment.Update(objDSxDepartment)
            objdeklaritTransaction.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally

            objDSxDepartment.Dispose()
            objdeklaritTransaction.Dispose()
        End Try
    End Function
#End Region

#Region "Attachment"
    Public Shared Function AttachmentGetDataset(ByVal intAttachmentID As Integer) As DataSet
        Try
            Dim objdsAttachment As New vwAttachmentDataSet
            Dim objdaAttachment As New vwAttachmentDataAdapter
            objdaAttachment.Fill(objdsAttachment, intAttachmentID)
            Return objdsAttachment
        Catch ex As Exception
            ' The error is shown to the user in a message box, and the function then ends without
            ' a Return. The caller gets Nothing and must not assume a dataset came back.
            MessageBox.Show(ex.Message)
        End Try
    End Function


    Public Shared Function AttachmentInsert(ByVal strAttachmentFileName As String, ByVal intAttachmentTypeID As Integer, ByVal intForeignID As Integer) As Boolean
        Dim objdeklaritTransaction As New deklaritTransaction
        Dim objDSxDefault As New xAttachmentDataSet
        Dim objDAxDefault As New xAttachmentDataAdapter
        Try
            ' The row takes the foreign ID first, then the file name, then the type ID, which is
            ' not the order of this method's parameters. The arguments are therefore rearranged
            ' here, and editing either list must keep the mapping intact.
            objDSxDefault.xAttachment.AddxAttachmentRow(intForeignID, strAttachmentFileName, intAttachmentTypeID)
            objDAxDefault.Update(objDSxDefault)
            objdeklaritTransaction.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            objDSxDefault.Dispose()
            objdeklaritTransaction.Dispose()
        End Try
    End Function

#End Region

End Class
