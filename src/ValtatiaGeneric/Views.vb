' Typed DataSets and DataAdapters over the views (read-only).
' Fill selects the listed columns in this order ("*": all) and filters on the listed columns,
' which the view must expose even where it does not select them.

Namespace ValtatiaGeneric

    ''' <summary>
    ''' Every DataSet class here has an empty body and inherits ViewDataSet, so all of its behaviour
    ''' comes from that base. Each one is declared on the line just before the adapter for the same
    ''' view, and Fill takes a plain DataSet, so the pairing is by name only and is not enforced by
    ''' the signature.
    ''' </summary>
    Public Class vwConfigurationsDataSet : Inherits ViewDataSet : End Class
    ''' <summary>
    ''' Every adapter here adds a single Fill and nothing else. Fill hands its DataSet and its
    ''' filter values straight to the inherited Query and returns whatever Query returns.
    ''' </summary>
    Public Class vwConfigurationsDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' The filter values follow the filter column list in the same order, so Key goes with
        ''' ConfigurationKey, Value with ConfigurationValue and PC with ConfigurationPC. Reordering
        ''' the parameters without reordering the column list would filter each value against the
        ''' wrong column.
        ''' </summary>
        Public Function Fill(ds As DataSet, Key As Object, Value As Object, PC As Object) As Integer
            ' All three filter columns carry the "%" marker and all three are also selected, so
            ' each returned row shows the key, value and PC that were matched.
            Return Query(ds, "ConfigurationKey, ConfigurationValue, ConfigurationPC",
                         "ConfigurationKey%, ConfigurationValue%, ConfigurationPC%", Key, Value, PC)
        End Function
    End Class

    Public Class vwUsersDataSet : Inherits ViewDataSet : End Class
    Public Class vwUsersDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' The parameter names do not match the column names. Name filters UserName, Description
        ''' filters PrivilegeDescription and IsActive filters UserIsActive, purely by position in
        ''' the filter list.
        ''' </summary>
        Public Function Fill(ds As DataSet, Name As Object, Description As Object, IsActive As Object) As Integer
            ' UserIsActive has no marker while the two text filters carry "%". Because PrivilegeID
            ' and PrivilegeDescription are selected with the user columns, each user row arrives
            ' with its privilege, and no second query against vwPrivileges is needed.
            Return Query(ds, "UserID, UserName, UserPassword, UserIsActive, PrivilegeID, PrivilegeDescription",
                         "UserName%, PrivilegeDescription%, UserIsActive", Name, Description, IsActive)
        End Function
    End Class

    Public Class vwPrivilegesDataSet : Inherits ViewDataSet : End Class
    Public Class vwPrivilegesDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' There is one filter and one value, so Description goes to PrivilegeDescription.
        ''' PrivilegeLevel is selected but cannot be filtered through this method.
        ''' </summary>
        Public Function Fill(ds As DataSet, Description As Object) As Integer
            Return Query(ds, "PrivilegeID, PrivilegeLevel, PrivilegeDescription",
                         "PrivilegeDescription%", Description)
        End Function
    End Class

    Public Class vwCompaniesDataSet : Inherits ViewDataSet : End Class
    Public Class vwCompaniesDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' The five values bind in the order Code, Name, TypeName, IsActive, Show. Show is matched
        ''' against CompanyTypeShow, which the view must expose but which is not among the ten
        ''' selected columns, so the result cannot show which Show value matched.
        ''' </summary>
        Public Function Fill(ds As DataSet, Code As Object, Name As Object, TypeName As Object, IsActive As Object, Show As Object) As Integer
            ' CompanyIsActive is compared unmarked while the code, name and type name filters
            ' carry "%". For example, Fill(ds, a, b, c, d, e) filters CompanyCode on a,
            ' CompanyName on b, CompanyTypeName on c, CompanyIsActive on d and CompanyTypeShow on
            ' e.
            Return Query(ds, "CompanyID, CompanyCode, CompanyName, CompanyABN, CompanyDate, CompanyIsActive, CompanyNote, CompanyTypeName, CompanyWebsite, CompanyEmail",
                         "CompanyCode%, CompanyName%, CompanyTypeName%, CompanyIsActive, CompanyTypeShow", Code, Name, TypeName, IsActive, Show)
        End Function
    End Class

    Public Class vwCompanyTypesDataSet : Inherits ViewDataSet : End Class
    Public Class vwCompanyTypesDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' Company types and address types below share one shape: a "%" name filter followed by an
        ''' unmarked Show filter, with both columns also selected next to the ID.
        ''' </summary>
        Public Function Fill(ds As DataSet, Name As Object, Show As Object) As Integer
            Return Query(ds, "CompanyTypeID, CompanyTypeName, CompanyTypeShow",
                         "CompanyTypeName%, CompanyTypeShow", Name, Show)
        End Function
    End Class

    Public Class vwAddressTypesDataSet : Inherits ViewDataSet : End Class
    Public Class vwAddressTypesDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' Name binds to AddressTypeName and Show to AddressTypeShow, mirroring vwCompanyTypes
        ''' column for column.
        ''' </summary>
        Public Function Fill(ds As DataSet, Name As Object, Show As Object) As Integer
            Return Query(ds, "AddressTypeID, AddressTypeName, AddressTypeShow",
                         "AddressTypeName%, AddressTypeShow", Name, Show)
        End Function
    End Class

    Public Class vwcSuburbsDataSet : Inherits ViewDataSet : End Class
    Public Class vwcSuburbsDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' This adapter and vwSuburbs below select the same two columns. They differ only in the
        ''' filter: here SuburbName is passed unmarked with no ordering, while vwSuburbs marks it
        ''' "?" and appends an ORDER BY, so switching a caller from one to the other changes how the
        ''' name is matched and how rows are ordered.
        ''' </summary>
        Public Function Fill(ds As DataSet, Name As Object) As Integer
            Return Query(ds, "SuburbID, SuburbName",
                         "SuburbName", Name)
        End Function
    End Class

    Public Class vwSuburbsDataSet : Inherits ViewDataSet : End Class
    Public Class vwSuburbsDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, Name As Object) As Integer
            ' The text after "|" is an ORDER BY clause, so rows come back sorted by SuburbName.
            ' The part before "|" remains the filter list that Name is bound to.
            Return Query(ds, "SuburbID, SuburbName",
                         "SuburbName? | ORDER BY SuburbName", Name)
        End Function
    End Class

    Public Class vwPostcodesDataSet : Inherits ViewDataSet : End Class
    Public Class vwPostcodesDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, Number As Object) As Integer
            ' PostcodeNumber is filtered with the "?" marker rather than "%". The state, country,
            ' default, status, contact and license lookups below use the same marker.
            Return Query(ds, "PostcodeID, PostcodeNumber",
                         "PostcodeNumber?", Number)
        End Function
    End Class

    Public Class vwStatesDataSet : Inherits ViewDataSet : End Class
    Public Class vwStatesDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, Name As Object) As Integer
            ' StateName is both the only filter and a selected column, so the rows show the names
            ' that matched.
            Return Query(ds, "StateID, StateName",
                         "StateName?", Name)
        End Function
    End Class

    Public Class vwCountriesDataSet : Inherits ViewDataSet : End Class
    Public Class vwCountriesDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, Code As Object, Name As Object) As Integer
            ' Code binds to CountryCode and Name to CountryName, in that order, and both carry
            ' "?".
            Return Query(ds, "CountryID, CountryCode, CountryName",
                         "CountryCode?, CountryName?", Code, Name)
        End Function
    End Class

    Public Class vwAddressDataSet : Inherits ViewDataSet : End Class
    Public Class vwAddressDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' CompanyID is the only filter and is not selected, so the rows do not say which company
        ''' they belong to; the caller keeps the ID it passed. AddressTypeID comes last, after the
        ''' display names, so code that reads columns by position sees the type name at index 1 and
        ''' the type ID at index 8.
        ''' </summary>
        Public Function Fill(ds As DataSet, CompanyID As Object) As Integer
            Return Query(ds, "AddressID, AddressTypeName, AddressLine1, AddressLine2, SuburbName, PostcodeNumber, StateName, CountryName, AddressTypeID",
                         "CompanyID", CompanyID)
        End Function
    End Class

    Public Class vwSaluteDataSet : Inherits ViewDataSet : End Class
    Public Class vwSaluteDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' SalutationName uses "%" like the other description-style lookups, while the ID is
        ''' returned for binding.
        ''' </summary>
        Public Function Fill(ds As DataSet, Name As Object) As Integer
            Return Query(ds, "SalutationID, SalutationName",
                         "SalutationName%", Name)
        End Function
    End Class

    Public Class vwDefaultsDataSet : Inherits ViewDataSet : End Class
    Public Class vwDefaultsDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' DefaultKey is both the filter and a selected column, returned next to DefaultID and
        ''' DefaultValue, so one call yields the value stored under the key searched for.
        ''' </summary>
        Public Function Fill(ds As DataSet, Key As Object) As Integer
            Return Query(ds, "DefaultID, DefaultKey, DefaultValue",
                         "DefaultKey?", Key)
        End Function
    End Class

    Public Class vwStatusDataSet : Inherits ViewDataSet : End Class
    Public Class vwStatusDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' StatusName uses "?" and is the only filter, with StatusID returned beside it.
        ''' </summary>
        Public Function Fill(ds As DataSet, Name As Object) As Integer
            Return Query(ds, "StatusID, StatusName",
                         "StatusName?", Name)
        End Function
    End Class

    Public Class vwContactsDataSet : Inherits ViewDataSet : End Class
    Public Class vwContactsDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' The three values bind to ContactCode, ContactFirstName and ContactLastName in that
        ''' order. CompanyID is selected but cannot be filtered here; the CompanyID-filtered contact
        ''' lists are vwcContacts and vwCompanyInfoContacts below.
        ''' </summary>
        Public Function Fill(ds As DataSet, Code As Object, FirstName As Object, LastName As Object) As Integer
            Return Query(ds, "ContactID, ContactCode, ContactFirstName, ContactLastName, CompanyID",
                         "ContactCode?, ContactFirstName?, ContactLastName?", Code, FirstName, LastName)
        End Function
    End Class

    Public Class vwcContactsDataSet : Inherits ViewDataSet : End Class
    Public Class vwcContactsDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' This adapter filters contacts by CompanyID, which it does not select, and returns
        ''' department and phone columns instead of the contact code that vwContacts returns.
        ''' </summary>
        Public Function Fill(ds As DataSet, CompanyID As Object) As Integer
            Return Query(ds, "ContactID, ContactFirstName, ContactLastName, DepartmentName, ContactPhone1, ContactMobile, ContactEmail",
                         "CompanyID", CompanyID)
        End Function
    End Class

    Public Class vwCompanyInfoContactsDataSet : Inherits ViewDataSet : End Class
    Public Class vwCompanyInfoContactsDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' CompanyID and ContactIsActive are both unmarked. ContactIsActive is filtered but not
        ''' selected, while CompanyID is both, placed last in the column list.
        ''' </summary>
        Public Function Fill(ds As DataSet, CompanyID As Object, IsActive As Object) As Integer
            Return Query(ds, "ContactID, ContactCode, ContactPosition, SalutationName, ContactFirstName, ContactLastName, ContactPhone1, ContactPhone2, ContactMobile, ContactFax, ContactEmail, ContactNote, CompanyID",
                         "CompanyID, ContactIsActive", CompanyID, IsActive)
        End Function
    End Class

    Public Class vwLicensesDataSet : Inherits ViewDataSet : End Class
    Public Class vwLicensesDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' Key binds to LicenseKey and Value to LicenseValue. LicenseDate is selected but is not
        ''' among the filters.
        ''' </summary>
        Public Function Fill(ds As DataSet, Key As Object, Value As Object) As Integer
            Return Query(ds, "LicenseKey, LicenseValue, LicenseDate",
                         "LicenseKey?, LicenseValue?", Key, Value)
        End Function
    End Class

    Public Class vwDepartmentDataSet : Inherits ViewDataSet : End Class
    Public Class vwDepartmentDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' Code and Name are "%" filters on DepartmentCode and DepartmentName, and IsActive is an
        ''' unmarked filter on DepartmentIsActive.
        ''' </summary>
        Public Function Fill(ds As DataSet, Code As Object, Name As Object, IsActive As Object) As Integer
            Return Query(ds, "DepartmentID, DepartmentCode, DepartmentName, DepartmentIsActive",
                         "DepartmentCode%, DepartmentName%, DepartmentIsActive", Code, Name, IsActive)
        End Function
    End Class

    Public Class vwAttachmentDataSet : Inherits ViewDataSet : End Class
    Public Class vwAttachmentDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' This lookup works from the attachment's own ID and returns its ForeignID and
        ''' AttachmentTypeID. sAttachment below works the other way round, listing attachments for a
        ''' given ForeignID.
        ''' </summary>
        Public Function Fill(ds As DataSet, AttachmentID As Object) As Integer
            Return Query(ds, "AttachmentID, ForeignID, AttachmentTypeDescription, AttachmentFileName, AttachmentTypeID",
                         "AttachmentID", AttachmentID)
        End Function
    End Class

    Public Class sAttachmentDataSet : Inherits ViewDataSet : End Class
    Public Class sAttachmentDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' ForeignID is filtered but not selected, and AttachmentTypeID is left out, so these rows
        ''' carry only the file name and the type description.
        ''' </summary>
        Public Function Fill(ds As DataSet, ForeignID As Object) As Integer
            Return Query(ds, "AttachmentID, AttachmentFileName, AttachmentTypeDescription",
                         "ForeignID", ForeignID)
        End Function
    End Class

    Public Class vwAttachmentTypeDataSet : Inherits ViewDataSet : End Class
    Public Class vwAttachmentTypeDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' Description binds to AttachmentTypeDescription with "%", and IsActive binds to
        ''' AttachmentTypeIsActive with no marker.
        ''' </summary>
        Public Function Fill(ds As DataSet, Description As Object, IsActive As Object) As Integer
            Return Query(ds, "AttachmentTypeID, AttachmentTypeDescription, AttachmentTypeIsActive",
                         "AttachmentTypeDescription%, AttachmentTypeIsActive", Description, IsActive)
        End Function
    End Class

    Public Class avwConstructionCodesDataSet : Inherits ViewDataSet : End Class
    Public Class avwConstructionCodesDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' ConstructionCodeDescription uses "?", while the material, test type, procedure and
        ''' process descriptions below use "%", so these lookups do not all match their descriptions
        ''' the same way.
        ''' </summary>
        Public Function Fill(ds As DataSet, Description As Object) As Integer
            Return Query(ds, "ConstructionCodeID, ConstructionCodeDescription",
                         "ConstructionCodeDescription?", Description)
        End Function
    End Class

    Public Class avwMaterialsDataSet : Inherits ViewDataSet : End Class
    Public Class avwMaterialsDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' MaterialDescription is the only filter, carrying "%", and the ID is returned beside it.
        ''' </summary>
        Public Function Fill(ds As DataSet, Description As Object) As Integer
            Return Query(ds, "MaterialID, MaterialDescription",
                         "MaterialDescription%", Description)
        End Function
    End Class

    Public Class avwTestTypesDataSet : Inherits ViewDataSet : End Class
    Public Class avwTestTypesDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' TestTypeDescription is filtered with "%" and returned with TestTypeID.
        ''' </summary>
        Public Function Fill(ds As DataSet, Description As Object) As Integer
            Return Query(ds, "TestTypeID, TestTypeDescription",
                         "TestTypeDescription%", Description)
        End Function
    End Class

    Public Class avwTestsDataSet : Inherits ViewDataSet : End Class
    Public Class avwTestsDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' Description binds to TestDescription and TypeDescription to TestTypeDescription, both
        ''' with "%". TestWeldType is selected but not filterable.
        ''' </summary>
        Public Function Fill(ds As DataSet, Description As Object, TypeDescription As Object) As Integer
            Return Query(ds, "TestID, TestDescription, TestWeldType, TestTypeDescription",
                         "TestDescription%, TestTypeDescription%", Description, TypeDescription)
        End Function
    End Class

    Public Class avwProceduresDataSet : Inherits ViewDataSet : End Class
    Public Class avwProceduresDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' ProcedureDescription is filtered with "%" and returned with ProcedureID.
        ''' </summary>
        Public Function Fill(ds As DataSet, Description As Object) As Integer
            Return Query(ds, "ProcedureID, ProcedureDescription",
                         "ProcedureDescription%", Description)
        End Function
    End Class

    Public Class avwProcessesDataSet : Inherits ViewDataSet : End Class
    Public Class avwProcessesDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' ProcessDescription is filtered with "%" and returned with ProcessID.
        ''' </summary>
        Public Function Fill(ds As DataSet, Description As Object) As Integer
            Return Query(ds, "ProcessID, ProcessDescription",
                         "ProcessDescription%", Description)
        End Function
    End Class

    Public Class avwcEmployeeProceduresDataSet : Inherits ViewDataSet : End Class
    Public Class avwcEmployeeProceduresDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' Only EmployeeProcedureID is selected, and both filters, ContactID and ProcedureID, are
        ''' left out of the columns. An empty result means no row in the view pairs that contact
        ''' with that procedure.
        ''' </summary>
        Public Function Fill(ds As DataSet, ContactID As Object, ProcedureID As Object) As Integer
            Return Query(ds, "EmployeeProcedureID",
                         "ContactID, ProcedureID", ContactID, ProcedureID)
        End Function
    End Class

    Public Class avwEmployeeProceduresDataSet : Inherits ViewDataSet : End Class
    Public Class avwEmployeeProceduresDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' This adapter lists every procedure row for one contact, with the expiry date and the
        ''' expired flag as the view supplies them. ContactID is filtered but not returned, while
        ''' CompanyID is.
        ''' </summary>
        Public Function Fill(ds As DataSet, ContactID As Object) As Integer
            Return Query(ds, "EmployeeProcedureID, ProcedureID, ProcedureDescription, EmployeeProcedureExpireDate, EmployeeProcedureIsExpired, CompanyID",
                         "ContactID", ContactID)
        End Function
    End Class

    Public Class avwc1EmployeeProceduresDataSet : Inherits ViewDataSet : End Class
    Public Class avwc1EmployeeProceduresDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' This lookup runs from a single EmployeeProcedureID back to the contact, returning the
        ''' last name before the first name and ContactID last.
        ''' </summary>
        Public Function Fill(ds As DataSet, EmployeeProcedureID As Object) As Integer
            Return Query(ds, "EmployeeProcedureID, ContactLastName, ContactFirstName, ProcedureID, EmployeeProcedureExpireDate, ContactID",
                         "EmployeeProcedureID", EmployeeProcedureID)
        End Function
    End Class

    Public Class avwPartCategoryCheckDataSet : Inherits ViewDataSet : End Class
    Public Class avwPartCategoryCheckDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' Only PartCategoryID is returned, and PartCategoryDescription is passed unmarked, unlike
        ''' the "%" that avwPartCategories uses below. A row in the result gives the ID of a
        ''' category stored under that description, and no row means there is none.
        ''' </summary>
        Public Function Fill(ds As DataSet, Description As Object) As Integer
            Return Query(ds, "PartCategoryID",
                         "PartCategoryDescription", Description)
        End Function
    End Class

    Public Class avwPartCategoriesDataSet : Inherits ViewDataSet : End Class
    Public Class avwPartCategoriesDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' PartCategoryDescription is filtered with "%" and returned beside the ID.
        ''' </summary>
        Public Function Fill(ds As DataSet, Description As Object) As Integer
            Return Query(ds, "PartCategoryID, PartCategoryDescription",
                         "PartCategoryDescription%", Description)
        End Function
    End Class

    Public Class avwPartCheckNumberDataSet : Inherits ViewDataSet : End Class
    Public Class avwPartCheckNumberDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' PartNumber is an unmarked filter that is not selected, and only PartID comes back, so
        ''' the result answers whether a part with that number exists and which ID it has.
        ''' </summary>
        Public Function Fill(ds As DataSet, PartNumber As Object) As Integer
            Return Query(ds, "PartID",
                         "PartNumber", PartNumber)
        End Function
    End Class

    Public Class avwEquipmentDataSet : Inherits ViewDataSet : End Class
    Public Class avwEquipmentDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' Code and Description bind to EquipmentCode and EquipmentDescription with "%", and
        ''' IsActive binds to EquipmentIsActive. EquipmentRate is returned but not filterable.
        ''' </summary>
        Public Function Fill(ds As DataSet, Code As Object, Description As Object, IsActive As Object) As Integer
            Return Query(ds, "EquipmentID, EquipmentCode, EquipmentDescription, EquipmentRate, EquipmentIsActive",
                         "EquipmentCode%, EquipmentDescription%, EquipmentIsActive", Code, Description, IsActive)
        End Function
    End Class

    Public Class avwJobTestsDataSet : Inherits ViewDataSet : End Class
    Public Class avwJobTestsDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' JobID and TestID are both required filters, neither of them selected, so the rows hold
        ''' the JobTestID and percentage for that one job and test pairing.
        ''' </summary>
        Public Function Fill(ds As DataSet, JobID As Object, TestID As Object) As Integer
            Return Query(ds, "JobTestID, JobTestPercentage",
                         "JobID, TestID", JobID, TestID)
        End Function
    End Class

    Public Class avwChargeTypeDataSet : Inherits ViewDataSet : End Class
    Public Class avwChargeTypeDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' Category binds to ChargeTypeCategory. Both filters carry "%", and the rate, group and
        ''' order columns are returned but not filterable.
        ''' </summary>
        Public Function Fill(ds As DataSet, Description As Object, Category As Object) As Integer
            Return Query(ds, "ChargeTypeID, ChargeTypeDescription, ChargeTypeRate, ChargeTypeHyRate, ChargeTypeGroup, ChargeTypeOrder, ChargeTypeCategory",
                         "ChargeTypeDescription%, ChargeTypeCategory%", Description, Category)
        End Function
    End Class

    Public Class avwHydroHoursDataSet : Inherits ViewDataSet : End Class
    Public Class avwHydroHoursDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' These rows carry ChargeTypeID rather than the charge type description. JobID is filtered
        ''' but not selected.
        ''' </summary>
        Public Function Fill(ds As DataSet, JobID As Object) As Integer
            Return Query(ds, "HydroHourID, HydroHourDate, HydroHourTask, ChargeTypeID, HydroHourQuantity, HydroName",
                         "JobID", JobID)
        End Function
    End Class

    Public Class avwHydroSummaryGetIDDataSet : Inherits ViewDataSet : End Class
    Public Class avwHydroSummaryGetIDDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' Given a job and a charge type, this lookup returns the HydroSummaryID and charge for
        ''' that pair, with both filter columns left out of the result.
        ''' </summary>
        Public Function Fill(ds As DataSet, JobID As Object, ChargeTypeID As Object) As Integer
            Return Query(ds, "HydroSummaryID, HydroSummaryCharge",
                         "JobID, ChargeTypeID", JobID, ChargeTypeID)
        End Function
    End Class

    Public Class avwHydroSummaryDataSet : Inherits ViewDataSet : End Class
    Public Class avwHydroSummaryDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' The summary rows for one job carry the charge type description and rate next to the
        ''' quantity, quote unit, variance and total columns.
        ''' </summary>
        Public Function Fill(ds As DataSet, JobID As Object) As Integer
            Return Query(ds, "HydroSummaryID, ChargeTypeDescription, ChargeTypeHyRate, HydroSummaryCharge, HydroSummaryQuantity, HydroSummaryQuoteUnit, HydroSummaryVariance, HydroSummaryTotal, HydroSummaryVarianceTotal",
                         "JobID", JobID)
        End Function
    End Class

    Public Class avwWorkHoursDataSet : Inherits ViewDataSet : End Class
    Public Class avwWorkHoursDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' This adapter has the same shape as avwHydroHours, with WorkHourName in place of
        ''' HydroName and the same unselected JobID filter.
        ''' </summary>
        Public Function Fill(ds As DataSet, JobID As Object) As Integer
            Return Query(ds, "WorkHourID, WorkHourDate, WorkHourTask, ChargeTypeID, WorkHourQuantity, WorkHourName",
                         "JobID", JobID)
        End Function
    End Class

    Public Class avwWorkSummaryGetIDDataSet : Inherits ViewDataSet : End Class
    Public Class avwWorkSummaryGetIDDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' This lookup mirrors avwHydroSummaryGetID for work summaries, taking JobID first and
        ''' ChargeTypeID second.
        ''' </summary>
        Public Function Fill(ds As DataSet, JobID As Object, ChargeTypeID As Object) As Integer
            Return Query(ds, "WorkSummaryID, WorkSummaryCharge",
                         "JobID, ChargeTypeID", JobID, ChargeTypeID)
        End Function
    End Class

    Public Class avwVariationMaterialCalcAmountDataSet : Inherits ViewDataSet : End Class
    Public Class avwVariationMaterialCalcAmountDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' VariationMaterialID is both the filter and the first selected column, returned with the
        ''' quantity and ex cost for that row.
        ''' </summary>
        Public Function Fill(ds As DataSet, VariationMaterialID As Object) As Integer
            Return Query(ds, "VariationMaterialID, VariationMaterialQuantity, VariationMaterialCostEx",
                         "VariationMaterialID", VariationMaterialID)
        End Function
    End Class

    Public Class avwVariationGetNextNumberDataSet : Inherits ViewDataSet : End Class
    Public Class avwVariationGetNextNumberDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' The view exposes a single NextVariationNumber column, filtered by JobID, so a caller
        ''' reads the next number from the first row of the result.
        ''' </summary>
        Public Function Fill(ds As DataSet, JobID As Object) As Integer
            Return Query(ds, "NextVariationNumber",
                         "JobID", JobID)
        End Function
    End Class

    Public Class avwVariationDataSet : Inherits ViewDataSet : End Class
    Public Class avwVariationDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' Variations for one job come with the charge type description and no ChargeTypeID. JobID
        ''' is filtered but not returned.
        ''' </summary>
        Public Function Fill(ds As DataSet, JobID As Object) As Integer
            Return Query(ds, "VariationID, VariationNumber, VariationDate, VariationDescription, VariationQuantity, VariationName, ChargeTypeDescription",
                         "JobID", JobID)
        End Function
    End Class

    Public Class avwVariationSummaryGetIDDataSet : Inherits ViewDataSet : End Class
    Public Class avwVariationSummaryGetIDDataAdapter : Inherits DataAdapterBase
        ''' <summary>
        ''' VariationNumber binds to VariationSummaryNumber, the third column in the filter list.
        ''' All three filters are unmarked and none of them is selected.
        ''' </summary>
        Public Function Fill(ds As DataSet, JobID As Object, ChargeTypeID As Object, VariationNumber As Object) As Integer
            Return Query(ds, "VariationSummaryID, VariationSummaryCharge",
                         "JobID, ChargeTypeID, VariationSummaryNumber", JobID, ChargeTypeID, VariationNumber)
        End Function
    End Class

    Public Class avwVariationSummaryDataSet : Inherits ViewDataSet : End Class
    Public Class avwVariationSummaryDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, JobID As Object, VariationNumber As Object) As Integer
            ' "*" selects every column the view has, so the DataSet's columns follow the view's
            ' definition and change whenever the view does.
            Return Query(ds, "*",
                         "JobID, VariationSummaryNumber", JobID, VariationNumber)
        End Function
    End Class

    Public Class avwVariationSummaryDGDataSet : Inherits ViewDataSet : End Class
    Public Class avwVariationSummaryDGDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, JobID As Object, VariationNumber As Object) As Integer
            ' The same JobID and VariationNumber that the adapter above passes unmarked are passed
            ' here with "#" on VariationSummaryNumber. The ORDER BY sorts by number first and then
            ' by charge type description within each number.
            Return Query(ds, "VariationSummaryID, VariationSummaryNumber, ChargeTypeDescription, VariationSummaryCharge, VariationSummaryQuantity, VariationSummaryQuoted, VariationSummaryVariance, VariationSummaryTotal, VariationSummaryVarianceTotal",
                         "JobID, VariationSummaryNumber# | ORDER BY VariationSummaryNumber, ChargeTypeDescription", JobID, VariationNumber)
        End Function
    End Class

    Public Class avwQuoteSectionsDataSet : Inherits ViewDataSet : End Class
    Public Class avwQuoteSectionsDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, Description As Object) As Integer
            ' QuoteSectionDescription is filtered with "%" and returned with the section's ID and
            ' code.
            Return Query(ds, "QuoteSectionID, QuoteSectionDescription, QuoteSectionCode",
                         "QuoteSectionDescription%", Description)
        End Function
    End Class

    Public Class avwQuoteCheckDataSet : Inherits ViewDataSet : End Class
    Public Class avwQuoteCheckDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, QuoteSectionID As Object) As Integer
            ' Only QuoteID comes back for the given QuoteSectionID, so an empty result means no
            ' quote in the view refers to that section.
            Return Query(ds, "QuoteID",
                         "QuoteSectionID", QuoteSectionID)
        End Function
    End Class

    Public Class avwQuoteMaterialCheckDataSet : Inherits ViewDataSet : End Class
    Public Class avwQuoteMaterialCheckDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, JobSectionID As Object, PartID As Object) As Integer
            ' JobSectionID and PartID are both filters and neither is selected. The
            ' QuoteMaterialID returned identifies an existing row for that section and part, and
            ' no row means there is none.
            Return Query(ds, "QuoteMaterialID",
                         "JobSectionID, PartID", JobSectionID, PartID)
        End Function
    End Class

    Public Class avwQuoteMaterialsDataSet : Inherits ViewDataSet : End Class
    Public Class avwQuoteMaterialsDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, JobSectionID As Object) As Integer
            ' PartID and PartNumber are returned alongside the cost, markup and area columns,
            ' while JobSectionID is filtered but not returned.
            Return Query(ds, "QuoteMaterialID, PartID, PartNumber, QuoteMaterialUnit, QuoteMaterialUnitCost, QuoteMaterialMarkup, QuoteMaterialTotalCost, QuoteMaterialSqm, QuoteMaterialTotalSqm, QuoteMaterialNotes",
                         "JobSectionID", JobSectionID)
        End Function
    End Class

    Public Class avwQuoteSummaryDataSet : Inherits ViewDataSet : End Class
    Public Class avwQuoteSummaryDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, JobSectionID As Object) As Integer
            ' Every summary column is returned for one JobSectionID, with JobSectionID itself
            ' selected last.
            Return Query(ds, "QuoteSummaryID, QuoteSummaryAdministration, QuoteSummaryQualification, QuoteSummaryFacility, QuoteSummaryEquipment, QuoteSummaryShopFabrication, QuoteSummarySiteFabrication, QuoteSummaryDemobilisation, QuoteSummaryMaterial, QuoteSummaryAdmin, QuoteSummaryProfit, QuoteSummaryContingency, QuoteSummaryInsurance, JobSectionID",
                         "JobSectionID", JobSectionID)
        End Function
    End Class

    Public Class avwSpoolsDataSet : Inherits ViewDataSet : End Class
    Public Class avwSpoolsDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, JobID As Object, Number As Object, Drawing As Object) As Integer
            ' JobID is unmarked, Number binds to SpoolNumber and Drawing to SpoolDrawing, both
            ' with "%". ORDER BY SpoolID DESC puts the highest SpoolID first.
            Return Query(ds, "SpoolID, SpoolNumber, SpoolDrawing, SpoolDate, SpoolRevision, SpoolStatusID",
                         "JobID, SpoolNumber%, SpoolDrawing% | ORDER BY SpoolID DESC", JobID, Number, Drawing)
        End Function
    End Class

    Public Class avwJobPartsDataSet : Inherits ViewDataSet : End Class
    Public Class avwJobPartsDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, JobID As Object, PartID As Object) As Integer
            ' PartID carries the "#" marker while JobID is unmarked; avwOrderParts and
            ' avwOrderJobs below use the same "ID, ID#" pattern.
            Return Query(ds, "JobPartID, PartNumber, PartName, PartDescription, JobPartLength, JobPartWeld1, JobPartWeld2, JobPartWeld3, JobPartWeld4, JobPartWeld5, JobPartHeatCertificate, JobPartBatchNumber",
                         "JobID, PartID#", JobID, PartID)
        End Function
    End Class

    Public Class avwSpoolTestsDataSet : Inherits ViewDataSet : End Class
    Public Class avwSpoolTestsDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, SpoolID As Object, TestID As Object) As Integer
            ' Both filters are also selected, so each row repeats the SpoolID and TestID it was
            ' found by.
            Return Query(ds, "SpoolTestID, SpoolID, TestID",
                         "SpoolID, TestID", SpoolID, TestID)
        End Function
    End Class

    Public Class avwWeldIDDataSet : Inherits ViewDataSet : End Class
    Public Class avwWeldIDDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, SpoolID As Object, WeldNumber As Object) As Integer
            ' SpoolID and WeldNumber together resolve to a WeldID, which is the only column
            ' returned.
            Return Query(ds, "WeldID",
                         "SpoolID, WeldNumber", SpoolID, WeldNumber)
        End Function
    End Class

    Public Class avwWeldOrderDataSet : Inherits ViewDataSet : End Class
    Public Class avwWeldOrderDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, SpoolID As Object, WeldID As Object, WeldNumber As Object) As Integer
            ' The three filters use three different markings: SpoolID is unmarked, WeldID has "#"
            ' and WeldNumber has "?". ORDER BY WeldOrder DESC means the first row holds the
            ' highest WeldOrder among the matches.
            Return Query(ds, "WeldOrder, WeldID, WeldNumber",
                         "SpoolID, WeldID#, WeldNumber? | ORDER BY WeldOrder DESC", SpoolID, WeldID, WeldNumber)
        End Function
    End Class

    Public Class avwWeldNumberDataSet : Inherits ViewDataSet : End Class
    Public Class avwWeldNumberDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, SpoolID As Object, Prefix As Object, HasHistory As Object) As Integer
            ' Prefix binds to WeldNumber with "%" and HasHistory to WeldHasHistory. Only
            ' WeldNumber is returned.
            Return Query(ds, "WeldNumber",
                         "SpoolID, WeldNumber%, WeldHasHistory", SpoolID, Prefix, HasHistory)
        End Function
    End Class

    Public Class avwWeldsAllDataSet : Inherits ViewDataSet : End Class
    Public Class avwWeldsAllDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, SpoolID As Object) As Integer
            ' All weld columns for one spool are returned with no ORDER BY, unlike avwWelds below,
            ' which sorts by WeldOrder.
            Return Query(ds, "WeldID, WeldNumber, SpoolID, WeldDate, WeldNote, WeldStatus, WeldHasHistory, WeldIsActive, WeldCompleteDate, WeldIsInspected, WeldInspectedDate, WeldIsNDTRequired, WeldNDTID, WeldNDTReportLocation, WeldNDTReportName, WeldNDTResultPass, WeldNDTResultDNC, WeldDrawing, WeldProcessID, WeldProcedureID, WeldPart1ID, WeldPart1Description, WeldPart1HeatNumber, WeldPart1HeatCert, WeldPart1Index, WeldPart1BatchNumber, WeldPart2ID, WeldPart2Description, WeldPart2HeatNumber, WeldPart2HeatCert, WeldPart2Index, WeldPart2BatchNumber, WeldOrder, WeldTypeID",
                         "SpoolID", SpoolID)
        End Function
    End Class

    Public Class avwWeldsDataSet : Inherits ViewDataSet : End Class
    Public Class avwWeldsDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, SpoolID As Object, IsActive As Object) As Integer
            ' The ORDER BY has no direction, so rows are sorted by WeldOrder ascending. IsActive
            ' binds to WeldIsActive, which is also selected.
            Return Query(ds, "WeldID, WeldNumber, WeldDate, WeldPart1ID, WeldPart1Description, WeldPart2ID, WeldPart2Description, WeldProcedureID, WeldTypeID, SpoolID, WeldOrder, WeldIsActive",
                         "SpoolID, WeldIsActive | ORDER BY WeldOrder", SpoolID, IsActive)
        End Function
    End Class

    Public Class avwWeldTypeDataSet : Inherits ViewDataSet : End Class
    Public Class avwWeldTypeDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, Description As Object) As Integer
            ' WeldTypeDescription is filtered with "%" and returned with WeldTypeID.
            Return Query(ds, "WeldTypeID, WeldTypeDescription",
                         "WeldTypeDescription%", Description)
        End Function
    End Class

    Public Class avwPassesDataSet : Inherits ViewDataSet : End Class
    Public Class avwPassesDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, Description As Object) As Integer
            ' PassDescription is filtered with "%" and returned with PassID.
            Return Query(ds, "PassID, PassDescription",
                         "PassDescription%", Description)
        End Function
    End Class

    Public Class avwWeldEmployeeLinkDataSet : Inherits ViewDataSet : End Class
    Public Class avwWeldEmployeeLinkDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, WeldID As Object) As Integer
            ' Each link row holds employee, process and pass IDs for the weld, with the WeldID
            ' filter repeated as the last column.
            Return Query(ds, "WeldEmployeeLinkID, WeldEmployeeLinkEmployeeID, WeldEmployeeLinkProcessID, WeldEmployeeLinkPassID, WeldID",
                         "WeldID", WeldID)
        End Function
    End Class

    Public Class avwWeldTestsDataSet : Inherits ViewDataSet : End Class
    Public Class avwWeldTestsDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, WeldID As Object, TestID As Object) As Integer
            ' TestID binds to WeldTestTestID, the second filter column, and WeldID to WeldID.
            Return Query(ds, "WeldTestID, WeldTestTestID, WeldID",
                         "WeldID, WeldTestTestID", WeldID, TestID)
        End Function
    End Class

    Public Class avwMeasureUnitsDataSet : Inherits ViewDataSet : End Class
    Public Class avwMeasureUnitsDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, Description As Object) As Integer
            ' MeasureUnitDescription is filtered with "%" and returned with MeasureUnitID.
            Return Query(ds, "MeasureUnitID, MeasureUnitDescription",
                         "MeasureUnitDescription%", Description)
        End Function
    End Class

    Public Class avwLocationsDataSet : Inherits ViewDataSet : End Class
    Public Class avwLocationsDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, Description As Object) As Integer
            ' LocationDescription is filtered with "%" and returned with LocationID.
            Return Query(ds, "LocationID, LocationDescription",
                         "LocationDescription%", Description)
        End Function
    End Class

    Public Class avwOrderPartsDataSet : Inherits ViewDataSet : End Class
    Public Class avwOrderPartsDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, OrderID As Object, PartID As Object) As Integer
            ' OrderID is unmarked and PartID carries "#". Both are also selected, after the part
            ' number, description and quantity columns.
            Return Query(ds, "OrderPartID, PartNumber, PartDescription, OrderPartQuantity, OrderID, PartID, OrderPartReceiveQuantity, OrderPartBackOrderQuantity",
                         "OrderID, PartID#", OrderID, PartID)
        End Function
    End Class

    Public Class avwOrdersBySupplierDataSet : Inherits ViewDataSet : End Class
    Public Class avwOrdersBySupplierDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, SupplierID As Object, Complete As Object) As Integer
            ' SupplierID binds to OrderSupplierID and Complete to OrderComplete, and "*" returns
            ' every column of the view.
            Return Query(ds, "*",
                         "OrderSupplierID, OrderComplete", SupplierID, Complete)
        End Function
    End Class

    Public Class avwOrderGetIDDataSet : Inherits ViewDataSet : End Class
    Public Class avwOrderGetIDDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, Number As Object, Description As Object) As Integer
            ' Number and Description bind to OrderNumber and OrderDescription with "?". ORDER BY
            ' OrderID DESC makes the first row the highest matching OrderID.
            Return Query(ds, "OrderID",
                         "OrderNumber?, OrderDescription? | ORDER BY OrderID DESC", Number, Description)
        End Function
    End Class

    Public Class avwOrdersDataSet : Inherits ViewDataSet : End Class
    Public Class avwOrdersDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, Number As Object, Description As Object, Complete As Object) As Integer
            ' OrderComplete is an unmarked filter that is not selected, next to two "%" text
            ' filters.
            Return Query(ds, "OrderID, OrderNumber, OrderDescription",
                         "OrderNumber%, OrderDescription%, OrderComplete", Number, Description, Complete)
        End Function
    End Class

    Public Class avwOrderJobsDataSet : Inherits ViewDataSet : End Class
    Public Class avwOrderJobsDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, OrderID As Object, JobID As Object) As Integer
            ' JobID carries "#" while OrderID is unmarked, and both are returned at the end of
            ' each row.
            Return Query(ds, "OrderJobsID, JobNumber, JobDescription, JobDate, CompanyName, JobID, OrderID",
                         "OrderID, JobID#", OrderID, JobID)
        End Function
    End Class

    Public Class avwOrderSuppliersDataSet : Inherits ViewDataSet : End Class
    Public Class avwOrderSuppliersDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, OrderID As Object, SupplierID As Object) As Integer
            ' The supplier filter column here is OrderSuppliersSupplierID, while
            ' avwOrdersBySupplier filters on OrderSupplierID, so the two adapters name the
            ' supplier column of their views differently.
            Return Query(ds, "*",
                         "OrderID, OrderSuppliersSupplierID", OrderID, SupplierID)
        End Function
    End Class

    Public Class avwNDTRequestDataSet : Inherits ViewDataSet : End Class
    Public Class avwNDTRequestDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, WeldID As Object, IsComplete As Object, IsCancelled As Object, JobID As Object) As Integer
            ' Four values bind in order: WeldID to WeldID with "#", IsComplete and IsCancelled to
            ' the unmarked request flags, and JobID to NDTRequestJobID.
            Return Query(ds, "NDTRequestID, NDTRequestIsComplete, NDTRequestDate, WeldID, NDTRequestIsCancelled, NDTRequestComment, NDTRequestWeldNo, NDTRequestSpoolNo, NDTRequestDrawing, NDTRequestOD, NDTRequestWT, NDTRequestMaterial, NDTRequestWPS, NDTRequestWelderCode, NDTRequestWeldPass, NDTRequestNDTType, NDTRequestJobID, NDTRequestLocation, NDTRequestVisual, NDTRequestProductionTest, NDTRequestCode, NDTRequestType",
                         "WeldID#, NDTRequestIsComplete, NDTRequestIsCancelled, NDTRequestJobID", WeldID, IsComplete, IsCancelled, JobID)
        End Function
    End Class

    Public Class avwJobDetailsDataSet : Inherits ViewDataSet : End Class
    Public Class avwJobDetailsDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, JobID As Object) As Integer
            ' JobID is both the filter and the first column, returned with the number, description
            ' and company name.
            Return Query(ds, "JobID, JobNumber, JobDescription, CompanyName",
                         "JobID", JobID)
        End Function
    End Class

    Public Class avwContactUserDataSet : Inherits ViewDataSet : End Class
    Public Class avwContactUserDataAdapter : Inherits DataAdapterBase
        Public Function Fill(ds As DataSet, UserID As Object) As Integer
            ' UserID is filtered and returned last, so the row maps a user back to the contact's
            ' name, position and email.
            Return Query(ds, "ContactID, ContactFirstName, ContactLastName, ContactPosition, ContactEmail, UserID",
                         "UserID", UserID)
        End Function
    End Class

End Namespace
