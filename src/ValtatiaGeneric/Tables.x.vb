' Typed DataSets and DataAdapters over the system tables (x*).
' Column 0 is the key; AddXxxRow takes every column after an identity key, in order (aQuotes: not QuoteTotal).
' Update INSERTs Added rows, UPDATEs Modified rows by key, DELETEs Deleted rows.

Namespace ValtatiaGeneric

    ''' <summary>
    ''' Declares, for each system table, four cooperating types: a DataSet that holds one typed
    ''' table, the table with its column spec and an AddXxxRow helper, a DataRow subclass with
    ''' write-only setters, and an adapter whose Fill overloads hand a column name and value to
    ''' FillBy. Everything hinges on the spec string given to each table's base constructor.
    ''' AddXxxRow passes its arguments to AddRowOf in spec order, row setters address columns by the
    ''' spec's names, and each keyed Fill filters on the spec's first name. Changing a column
    ''' therefore means editing the spec, the Add method and the setter together.
    ''' </summary>
    Public Class xConfigurationsDataSet : Inherits TypedDataSet
        ''' <summary>
        ''' This is a field initializer, which VB runs after the TypedDataSet constructor returns,
        ''' so each DataSet instance creates its own table and passes it to AddTable once. ReadOnly
        ''' keeps this typed reference fixed for the DataSet's lifetime. AddTable's result is
        ''' assigned straight to this field, so AddTable must return something assignable to
        ''' xConfigurationsDataTable. Every DataSet class below repeats this pattern.
        ''' </summary>
        Public ReadOnly xConfigurations As xConfigurationsDataTable = AddTable(New xConfigurationsDataTable())
    End Class

    Public Class xConfigurationsDataTable : Inherits TypedTable(Of xConfigurationsRow)
        Public Sub New()
            ' The type codes match the Add parameters in this file: s is String, i Integer, b
            ' Boolean, dt Date and bin Byte(). key marks a String key that the caller supplies. id
            ' marks a key that no Add method takes. Here all three columns are strings.
            MyBase.New("ConfigurationKey key, ConfigurationValue s, ConfigurationPC s")
        End Sub
        ''' <summary>
        ''' Because ConfigurationKey is a key column rather than an id, it is the first argument.
        ''' AddxConfigurationsRow(k, v, pc) fills columns 0, 1 and 2 in that order. All three are
        ''' String, so swapped arguments still compile and land in each other's columns.
        ''' </summary>
        Public Function AddxConfigurationsRow(ConfigurationKey As String, ConfigurationValue As String, ConfigurationPC As String) As xConfigurationsRow
            Return AddRowOf(ConfigurationKey, ConfigurationValue, ConfigurationPC)
        End Function
    End Class

    Public Class xConfigurationsRow : Inherits DataRow
        ''' <summary>
        ''' Friend keeps this constructor out of reach outside the assembly. DataRowBuilder has no
        ''' public constructor, so instances can only come from the owning table's row creation and
        ''' not from New at a call site.
        ''' </summary>
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        ''' <summary>
        ''' Each setter writes through the DataRow string indexer, so the literal must match the
        ''' spec name exactly. A misspelt name is caught only at run time, when DataRow throws for
        ''' an unknown column. ConfigurationKey has no setter in this class.
        ''' </summary>
        Public WriteOnly Property ConfigurationPC As String
            Set(value As String)
                Me("ConfigurationPC") = value
            End Set
        End Property
        Public WriteOnly Property ConfigurationValue As String
            Set(value As String)
                Me("ConfigurationValue") = value
            End Set
        End Property
    End Class

    Public Class xConfigurationsDataAdapter : Inherits TableAdapterBase(Of xConfigurationsDataTable)
        ''' <summary>
        ''' The column name is always the spec's first column, so the filter is by key. The value is
        ''' typed Object so the same signature carries String keys here and Integer ids elsewhere.
        ''' </summary>
        Public Function Fill(ds As DataSet, ConfigurationKey As Object) As Integer
            Return FillBy(ds, "ConfigurationKey", ConfigurationKey)
        End Function
    End Class

    Public Class xUsersDataSet : Inherits TypedDataSet
        Public ReadOnly xUsers As xUsersDataTable = AddTable(New xUsersDataTable())
    End Class

    Public Class xUsersDataTable : Inherits TypedTable(Of xUsersRow)
        Public Sub New()
            ' UserID is an id column, so no Add argument feeds it. The other four columns follow
            ' it in the order the Add method's parameters must keep.
            MyBase.New("UserID id, UserName s, UserPassword s, UserIsActive b, PrivilegeID i")
        End Sub
        ''' <summary>
        ''' Example: AddxUsersRow("admin", pw, True, 2) puts "admin" in column 1, pw in column 2,
        ''' True in UserIsActive and 2 in PrivilegeID. Because Integer and Boolean are value types,
        ''' passing Nothing for them gives 0 and False, not a null.
        ''' </summary>
        Public Function AddxUsersRow(UserName As String, UserPassword As String, UserIsActive As Boolean, PrivilegeID As Integer) As xUsersRow
            Return AddRowOf(UserName, UserPassword, UserIsActive, PrivilegeID)
        End Function
    End Class

    Public Class xUsersRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        ''' <summary>
        ''' Integer and Boolean values are boxed for the Object indexer, and the DataRow converts
        ''' them to the column's type on assignment. Setter order here is alphabetical, which is
        ''' harmless because each setter addresses its column by name, not position.
        ''' </summary>
        Public WriteOnly Property PrivilegeID As Integer
            Set(value As Integer)
                Me("PrivilegeID") = value
            End Set
        End Property
        Public WriteOnly Property UserIsActive As Boolean
            Set(value As Boolean)
                Me("UserIsActive") = value
            End Set
        End Property
        Public WriteOnly Property UserName As String
            Set(value As String)
                Me("UserName") = value
            End Set
        End Property
        Public WriteOnly Property UserPassword As String
            Set(value As String)
                Me("UserPassword") = value
            End Set
        End Property
    End Class

    Public Class xUsersDataAdapter : Inherits TableAdapterBase(Of xUsersDataTable)
        ''' <summary>
        ''' The UserID argument is Object, so a String such as "7" compiles here too. Any conversion
        ''' it needs happens after the call.
        ''' </summary>
        Public Function Fill(ds As DataSet, UserID As Object) As Integer
            Return FillBy(ds, "UserID", UserID)
        End Function
    End Class

    Public Class xPrivilegesDataSet : Inherits TypedDataSet
        Public ReadOnly xPrivileges As xPrivilegesDataTable = AddTable(New xPrivilegesDataTable())
    End Class

    Public Class xPrivilegesDataTable : Inherits TypedTable(Of xPrivilegesRow)
        Public Sub New()
            ' The key is PrivilegeID, an id column. The spec lists PrivilegeLevel as an Integer
            ' before the String description, and the Add method mirrors that order.
            MyBase.New("PrivilegeID id, PrivilegeLevel i, PrivilegeDescription s")
        End Sub
        ''' <summary>
        ''' Example: AddxPrivilegesRow(3, "Read only") sets PrivilegeLevel to 3 and the description
        ''' to "Read only". The two parameter types differ, so reversing them fails to compile
        ''' instead of storing silently.
        ''' </summary>
        Public Function AddxPrivilegesRow(PrivilegeLevel As Integer, PrivilegeDescription As String) As xPrivilegesRow
            Return AddRowOf(PrivilegeLevel, PrivilegeDescription)
        End Function
    End Class

    Public Class xPrivilegesRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property PrivilegeDescription As String
            Set(value As String)
                Me("PrivilegeDescription") = value
            End Set
        End Property
        Public WriteOnly Property PrivilegeLevel As Integer
            Set(value As Integer)
                Me("PrivilegeLevel") = value
            End Set
        End Property
    End Class

    Public Class xPrivilegesDataAdapter : Inherits TableAdapterBase(Of xPrivilegesDataTable)
        ''' <summary>
        ''' This one-argument overload gives FillBy an empty column name and no value. Only five
        ''' adapters here declare it: xPrivileges, xCompanyTypes, xStatus, xLicenses and
        ''' xLicenseServer.
        ''' </summary>
        Public Function Fill(ds As DataSet) As Integer
            Return FillBy(ds, "")
        End Function
        ''' <summary>
        ''' VB picks this overload whenever a second argument is written, even Nothing. Nothing is
        ''' then forwarded to FillBy as the key value instead of taking the one-argument path.
        ''' </summary>
        Public Function Fill(ds As DataSet, PrivilegeID As Object) As Integer
            Return FillBy(ds, "PrivilegeID", PrivilegeID)
        End Function
    End Class

    Public Class xCompaniesDataSet : Inherits TypedDataSet
        Public ReadOnly xCompanies As xCompaniesDataTable = AddTable(New xCompaniesDataTable())
    End Class

    Public Class xCompaniesDataTable : Inherits TypedTable(Of xCompaniesRow)
        Public Sub New()
            ' This spec has ten columns: the id, six String columns, a Date (dt), a Boolean and an
            ' Integer. Their order fixes the positions AddxCompaniesRow must follow.
            MyBase.New("CompanyID id, CompanyCode s, CompanyName s, CompanyABN s, CompanyDate dt, CompanyIsActive b, CompanyNote s, CompanyTypeID i, CompanyWebsite s, CompanyEmail s")
        End Sub
        ''' <summary>
        ''' Six of the nine parameters are String: Code, Name, ABN, Note, Website and Email. A
        ''' transposed pair such as Website and Email compiles and fills the wrong columns.
        ''' CompanyDate is a Date value, so passing Nothing yields Date.MinValue (1 January 0001)
        ''' rather than a null. Passing Nothing for CompanyTypeID yields 0.
        ''' </summary>
        Public Function AddxCompaniesRow(CompanyCode As String, CompanyName As String, CompanyABN As String, CompanyDate As Date, CompanyIsActive As Boolean, CompanyNote As String, CompanyTypeID As Integer, CompanyWebsite As String, CompanyEmail As String) As xCompaniesRow
            Return AddRowOf(CompanyCode, CompanyName, CompanyABN, CompanyDate, CompanyIsActive, CompanyNote, CompanyTypeID, CompanyWebsite, CompanyEmail)
        End Function
    End Class

    ''' <summary>
    ''' There are setters for eight of the nine non-key columns. CompanyDate has none here, so it is
    ''' written by AddxCompaniesRow or through the indexer directly.
    ''' </summary>
    Public Class xCompaniesRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property CompanyABN As String
            Set(value As String)
                Me("CompanyABN") = value
            End Set
        End Property
        Public WriteOnly Property CompanyCode As String
            Set(value As String)
                Me("CompanyCode") = value
            End Set
        End Property
        Public WriteOnly Property CompanyEmail As String
            Set(value As String)
                Me("CompanyEmail") = value
            End Set
        End Property
        Public WriteOnly Property CompanyIsActive As Boolean
            Set(value As Boolean)
                Me("CompanyIsActive") = value
            End Set
        End Property
        Public WriteOnly Property CompanyName As String
            Set(value As String)
                Me("CompanyName") = value
            End Set
        End Property
        Public WriteOnly Property CompanyNote As String
            Set(value As String)
                Me("CompanyNote") = value
            End Set
        End Property
        Public WriteOnly Property CompanyTypeID As Integer
            Set(value As Integer)
                Me("CompanyTypeID") = value
            End Set
        End Property
        Public WriteOnly Property CompanyWebsite As String
            Set(value As String)
                Me("CompanyWebsite") = value
            End Set
        End Property
    End Class

    Public Class xCompaniesDataAdapter : Inherits TableAdapterBase(Of xCompaniesDataTable)
        Public Function Fill(ds As DataSet, CompanyID As Object) As Integer
            ' This filters on CompanyID, the table's first column. Rows in other tables carry a
            ' CompanyID too, but this adapter reads only xCompanies.
            Return FillBy(ds, "CompanyID", CompanyID)
        End Function
    End Class

    Public Class xCompanyTypesDataSet : Inherits TypedDataSet
        Public ReadOnly xCompanyTypes As xCompanyTypesDataTable = AddTable(New xCompanyTypesDataTable())
    End Class

    Public Class xCompanyTypesDataTable : Inherits TypedTable(Of xCompanyTypesRow)
        Public Sub New()
            ' The columns are an id, a String name and a Boolean show flag, the same shape as
            ' xAddressTypes.
            MyBase.New("CompanyTypeID id, CompanyTypeName s, CompanyTypeShow b")
        End Sub
        ''' <summary>
        ''' Example: AddxCompanyTypesRow("Supplier", False) sets column 1 to "Supplier" and
        ''' CompanyTypeShow to False. The id column is not an argument.
        ''' </summary>
        Public Function AddxCompanyTypesRow(CompanyTypeName As String, CompanyTypeShow As Boolean) As xCompanyTypesRow
            Return AddRowOf(CompanyTypeName, CompanyTypeShow)
        End Function
    End Class

    Public Class xCompanyTypesRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property CompanyTypeName As String
            Set(value As String)
                Me("CompanyTypeName") = value
            End Set
        End Property
        Public WriteOnly Property CompanyTypeShow As Boolean
            Set(value As Boolean)
                Me("CompanyTypeShow") = value
            End Set
        End Property
    End Class

    Public Class xCompanyTypesDataAdapter : Inherits TableAdapterBase(Of xCompanyTypesDataTable)
        ''' <summary>
        ''' This is the one-argument overload. The xAddressTypes adapter, despite its matching table
        ''' shape, declares only the keyed form.
        ''' </summary>
        Public Function Fill(ds As DataSet) As Integer
            Return FillBy(ds, "")
        End Function
        Public Function Fill(ds As DataSet, CompanyTypeID As Object) As Integer
            Return FillBy(ds, "CompanyTypeID", CompanyTypeID)
        End Function
    End Class

    Public Class xAddressTypesDataSet : Inherits TypedDataSet
        Public ReadOnly xAddressTypes As xAddressTypesDataTable = AddTable(New xAddressTypesDataTable())
    End Class

    Public Class xAddressTypesDataTable : Inherits TypedTable(Of xAddressTypesRow)
        Public Sub New()
            ' Only the names differ from xCompanyTypes: an id, a String name and a Boolean show
            ' flag.
            MyBase.New("AddressTypeID id, AddressTypeName s, AddressTypeShow b")
        End Sub
        ''' <summary>
        ''' The two arguments map to columns 1 and 2. Their differing types make a swap a compile
        ''' error.
        ''' </summary>
        Public Function AddxAddressTypesRow(AddressTypeName As String, AddressTypeShow As Boolean) As xAddressTypesRow
            Return AddRowOf(AddressTypeName, AddressTypeShow)
        End Function
    End Class

    Public Class xAddressTypesRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property AddressTypeName As String
            Set(value As String)
                Me("AddressTypeName") = value
            End Set
        End Property
        Public WriteOnly Property AddressTypeShow As Boolean
            Set(value As Boolean)
                Me("AddressTypeShow") = value
            End Set
        End Property
    End Class

    Public Class xAddressTypesDataAdapter : Inherits TableAdapterBase(Of xAddressTypesDataTable)
        Public Function Fill(ds As DataSet, AddressTypeID As Object) As Integer
            ' This adapter offers only this keyed overload, so callers must pass an AddressTypeID
            ' value.
            Return FillBy(ds, "AddressTypeID", AddressTypeID)
        End Function
    End Class

    Public Class xSuburbsDataSet : Inherits TypedDataSet
        Public ReadOnly xSuburbs As xSuburbsDataTable = AddTable(New xSuburbsDataTable())
    End Class

    Public Class xSuburbsDataTable : Inherits TypedTable(Of xSuburbsRow)
        Public Sub New()
            ' This is a two-column table: an id and a single String name. xStates and xSalutation
            ' share this shape.
            MyBase.New("SuburbID id, SuburbName s")
        End Sub
        ''' <summary>
        ''' Only SuburbName is passed. SuburbID, being an id column, is not an argument.
        ''' </summary>
        Public Function AddxSuburbsRow(SuburbName As String) As xSuburbsRow
            Return AddRowOf(SuburbName)
        End Function
    End Class

    Public Class xSuburbsRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property SuburbName As String
            Set(value As String)
                Me("SuburbName") = value
            End Set
        End Property
    End Class

    Public Class xSuburbsDataAdapter : Inherits TableAdapterBase(Of xSuburbsDataTable)
        Public Function Fill(ds As DataSet, SuburbID As Object) As Integer
            Return FillBy(ds, "SuburbID", SuburbID)
        End Function
    End Class

    Public Class xPostcodesDataSet : Inherits TypedDataSet
        Public ReadOnly xPostcodes As xPostcodesDataTable = AddTable(New xPostcodesDataTable())
    End Class

    Public Class xPostcodesDataTable : Inherits TypedTable(Of xPostcodesRow)
        Public Sub New()
            ' PostcodeNumber is an s column, held as a String rather than an Integer. A value like
            ' "0800" therefore keeps its leading zero.
            MyBase.New("PostcodeID id, PostcodeNumber s")
        End Sub
        ''' <summary>
        ''' The argument is a String, so an Integer postcode must be converted by the caller. VB's
        ''' implicit conversion would drop any leading zero first.
        ''' </summary>
        Public Function AddxPostcodesRow(PostcodeNumber As String) As xPostcodesRow
            Return AddRowOf(PostcodeNumber)
        End Function
    End Class

    Public Class xPostcodesRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property PostcodeNumber As String
            Set(value As String)
                Me("PostcodeNumber") = value
            End Set
        End Property
    End Class

    Public Class xPostcodesDataAdapter : Inherits TableAdapterBase(Of xPostcodesDataTable)
        Public Function Fill(ds As DataSet, PostcodeID As Object) As Integer
            Return FillBy(ds, "PostcodeID", PostcodeID)
        End Function
    End Class

    Public Class xStatesDataSet : Inherits TypedDataSet
        Public ReadOnly xStates As xStatesDataTable = AddTable(New xStatesDataTable())
    End Class

    Public Class xStatesDataTable : Inherits TypedTable(Of xStatesRow)
        Public Sub New()
            ' Same two-column shape as xSuburbs: an id plus a String name.
            MyBase.New("StateID id, StateName s")
        End Sub
        Public Function AddxStatesRow(StateName As String) As xStatesRow
            Return AddRowOf(StateName)
        End Function
    End Class

    Public Class xStatesRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property StateName As String
            Set(value As String)
                Me("StateName") = value
            End Set
        End Property
    End Class

    Public Class xStatesDataAdapter : Inherits TableAdapterBase(Of xStatesDataTable)
        Public Function Fill(ds As DataSet, StateID As Object) As Integer
            Return FillBy(ds, "StateID", StateID)
        End Function
    End Class

    Public Class xCountriesDataSet : Inherits TypedDataSet
        Public ReadOnly xCountries As xCountriesDataTable = AddTable(New xCountriesDataTable())
    End Class

    Public Class xCountriesDataTable : Inherits TypedTable(Of xCountriesRow)
        Public Sub New()
            ' CountryCode and CountryName are both String and sit in columns 1 and 2.
            MyBase.New("CountryID id, CountryCode s, CountryName s")
        End Sub
        ''' <summary>
        ''' Both parameters are String, so AddxCountriesRow(name, code) compiles and stores the name
        ''' as the code. The argument order must follow the spec.
        ''' </summary>
        Public Function AddxCountriesRow(CountryCode As String, CountryName As String) As xCountriesRow
            Return AddRowOf(CountryCode, CountryName)
        End Function
    End Class

    Public Class xCountriesRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property CountryCode As String
            Set(value As String)
                Me("CountryCode") = value
            End Set
        End Property
        Public WriteOnly Property CountryName As String
            Set(value As String)
                Me("CountryName") = value
            End Set
        End Property
    End Class

    Public Class xCountriesDataAdapter : Inherits TableAdapterBase(Of xCountriesDataTable)
        Public Function Fill(ds As DataSet, CountryID As Object) As Integer
            Return FillBy(ds, "CountryID", CountryID)
        End Function
    End Class

    Public Class xAddressesDataSet : Inherits TypedDataSet
        Public ReadOnly xAddresses As xAddressesDataTable = AddTable(New xAddressesDataTable())
    End Class

    Public Class xAddressesDataTable : Inherits TypedTable(Of xAddressesRow)
        Public Sub New()
            ' Nine columns: the id, two String lines, then six Integer columns whose names match
            ' the id columns of other tables in this file.
            MyBase.New("AddressID id, AddressLine1 s, AddressLine2 s, AddressTypeID i, SuburbID i, StateID i, PostcodeID i, CountryID i, CompanyID i")
        End Sub
        ''' <summary>
        ''' Example: AddxAddressesRow(l1, l2, 1, 3, 4, 5, 6, 7) sets AddressTypeID 1, SuburbID 3,
        ''' StateID 4, PostcodeID 5, CountryID 6 and CompanyID 7. All six are Integer, so swapping
        ''' SuburbID and StateID compiles and silently crosses the values.
        ''' </summary>
        Public Function AddxAddressesRow(AddressLine1 As String, AddressLine2 As String, AddressTypeID As Integer, SuburbID As Integer, StateID As Integer, PostcodeID As Integer, CountryID As Integer, CompanyID As Integer) As xAddressesRow
            Return AddRowOf(AddressLine1, AddressLine2, AddressTypeID, SuburbID, StateID, PostcodeID, CountryID, CompanyID)
        End Function
    End Class

    ''' <summary>
    ''' Setters exist for all eight non-key columns. Their alphabetical order differs from the spec
    ''' order, but each writes by name.
    ''' </summary>
    Public Class xAddressesRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property AddressLine1 As String
            Set(value As String)
                Me("AddressLine1") = value
            End Set
        End Property
        Public WriteOnly Property AddressLine2 As String
            Set(value As String)
                Me("AddressLine2") = value
            End Set
        End Property
        Public WriteOnly Property AddressTypeID As Integer
            Set(value As Integer)
                Me("AddressTypeID") = value
            End Set
        End Property
        Public WriteOnly Property CompanyID As Integer
            Set(value As Integer)
                Me("CompanyID") = value
            End Set
        End Property
        Public WriteOnly Property CountryID As Integer
            Set(value As Integer)
                Me("CountryID") = value
            End Set
        End Property
        Public WriteOnly Property PostcodeID As Integer
            Set(value As Integer)
                Me("PostcodeID") = value
            End Set
        End Property
        Public WriteOnly Property StateID As Integer
            Set(value As Integer)
                Me("StateID") = value
            End Set
        End Property
        Public WriteOnly Property SuburbID As Integer
            Set(value As Integer)
                Me("SuburbID") = value
            End Set
        End Property
    End Class

    Public Class xAddressesDataAdapter : Inherits TableAdapterBase(Of xAddressesDataTable)
        Public Function Fill(ds As DataSet, AddressID As Object) As Integer
            ' Filters by AddressID, not by CompanyID, even though each address row carries one.
            Return FillBy(ds, "AddressID", AddressID)
        End Function
    End Class

    Public Class xSalutationDataSet : Inherits TypedDataSet
        Public ReadOnly xSalutation As xSalutationDataTable = AddTable(New xSalutationDataTable())
    End Class

    Public Class xSalutationDataTable : Inherits TypedTable(Of xSalutationRow)
        Public Sub New()
            MyBase.New("SalutationID id, SalutationName s")
        End Sub
        Public Function AddxSalutationRow(SalutationName As String) As xSalutationRow
            Return AddRowOf(SalutationName)
        End Function
    End Class

    Public Class xSalutationRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property SalutationName As String
            Set(value As String)
                Me("SalutationName") = value
            End Set
        End Property
    End Class

    Public Class xSalutationDataAdapter : Inherits TableAdapterBase(Of xSalutationDataTable)
        Public Function Fill(ds As DataSet, SalutationID As Object) As Integer
            Return FillBy(ds, "SalutationID", SalutationID)
        End Function
    End Class

    Public Class xDefaultsDataSet : Inherits TypedDataSet
        Public ReadOnly xDefaults As xDefaultsDataTable = AddTable(New xDefaultsDataTable())
    End Class

    Public Class xDefaultsDataTable : Inherits TypedTable(Of xDefaultsRow)
        Public Sub New()
            ' DefaultKey is an ordinary s column, not the table key, which is DefaultID. A lookup
            ' by DefaultKey cannot go through this adapter's Fill.
            MyBase.New("DefaultID id, DefaultKey s, DefaultValue s")
        End Sub
        ''' <summary>
        ''' Example: AddxDefaultsRow("Currency", "AUD") sets DefaultKey and DefaultValue in that
        ''' order. Both are String, so order mistakes still compile.
        ''' </summary>
        Public Function AddxDefaultsRow(DefaultKey As String, DefaultValue As String) As xDefaultsRow
            Return AddRowOf(DefaultKey, DefaultValue)
        End Function
    End Class

    Public Class xDefaultsRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property DefaultKey As String
            Set(value As String)
                Me("DefaultKey") = value
            End Set
        End Property
        Public WriteOnly Property DefaultValue As String
            Set(value As String)
                Me("DefaultValue") = value
            End Set
        End Property
    End Class

    Public Class xDefaultsDataAdapter : Inherits TableAdapterBase(Of xDefaultsDataTable)
        Public Function Fill(ds As DataSet, DefaultID As Object) As Integer
            ' The filter column is DefaultID, the id, so callers holding only a DefaultKey string
            ' have no overload here.
            Return FillBy(ds, "DefaultID", DefaultID)
        End Function
    End Class

    Public Class xStatusDataSet : Inherits TypedDataSet
        Public ReadOnly xStatus As xStatusDataTable = AddTable(New xStatusDataTable())
    End Class

    Public Class xStatusDataTable : Inherits TypedTable(Of xStatusRow)
        Public Sub New()
            ' An id plus a single String name, the same shape as xSuburbs.
            MyBase.New("StatusID id, StatusName s")
        End Sub
        Public Function AddxStatusRow(StatusName As String) As xStatusRow
            Return AddRowOf(StatusName)
        End Function
    End Class

    ''' <summary>
    ''' This row class declares no setters, so StatusName is written by AddxStatusRow or through the
    ''' indexer directly.
    ''' </summary>
    Public Class xStatusRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

    Public Class xStatusDataAdapter : Inherits TableAdapterBase(Of xStatusDataTable)
        ''' <summary>
        ''' This is one of the five one-argument overloads, passing an empty column name and no
        ''' value to FillBy.
        ''' </summary>
        Public Function Fill(ds As DataSet) As Integer
            Return FillBy(ds, "")
        End Function
        Public Function Fill(ds As DataSet, StatusID As Object) As Integer
            Return FillBy(ds, "StatusID", StatusID)
        End Function
    End Class

    Public Class xContactsDataSet : Inherits TypedDataSet
        Public ReadOnly xContacts As xContactsDataTable = AddTable(New xContactsDataTable())
    End Class

    Public Class xContactsDataTable : Inherits TypedTable(Of xContactsRow)
        Public Sub New()
            ' Seventeen columns: the id, eleven Strings, a Boolean, three Integers and a Byte()
            ' picture (bin). The Add method must follow this order exactly.
            MyBase.New("ContactID id, ContactCode s, ContactPosition s, ContactFirstName s, ContactLastName s, ContactInitials s, ContactPhone1 s, ContactPhone2 s, ContactMobile s, ContactFax s, ContactEmail s, ContactNote s, ContactIsActive b, SalutationID i, CompanyID i, DepartmentID i, ContactPicture bin")
        End Sub
        ''' <summary>
        ''' The 16 arguments fill columns 1 to 16. The first eleven are String, then ContactIsActive
        ''' is 12th, SalutationID 13th, CompanyID 14th, DepartmentID 15th and ContactPicture 16th. A
        ''' swap among the Strings, such as Phone1 and Mobile, compiles silently.
        ''' </summary>
        Public Function AddxContactsRow(ContactCode As String, ContactPosition As String, ContactFirstName As String, ContactLastName As String, ContactInitials As String, ContactPhone1 As String, ContactPhone2 As String, ContactMobile As String, ContactFax As String, ContactEmail As String, ContactNote As String, ContactIsActive As Boolean, SalutationID As Integer, CompanyID As Integer, DepartmentID As Integer, ContactPicture As Byte()) As xContactsRow
            Return AddRowOf(ContactCode, ContactPosition, ContactFirstName, ContactLastName, ContactInitials, ContactPhone1, ContactPhone2, ContactMobile, ContactFax, ContactEmail, ContactNote, ContactIsActive, SalutationID, CompanyID, DepartmentID, ContactPicture)
        End Function
    End Class

    ''' <summary>
    ''' Setters cover all sixteen non-key columns. CompanyID is declared last, out of alphabetical
    ''' order, which has no effect because each setter writes by name.
    ''' </summary>
    Public Class xContactsRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property ContactCode As String
            Set(value As String)
                Me("ContactCode") = value
            End Set
        End Property
        Public WriteOnly Property ContactEmail As String
            Set(value As String)
                Me("ContactEmail") = value
            End Set
        End Property
        Public WriteOnly Property ContactFax As String
            Set(value As String)
                Me("ContactFax") = value
            End Set
        End Property
        Public WriteOnly Property ContactFirstName As String
            Set(value As String)
                Me("ContactFirstName") = value
            End Set
        End Property
        Public WriteOnly Property ContactInitials As String
            Set(value As String)
                Me("ContactInitials") = value
            End Set
        End Property
        Public WriteOnly Property ContactIsActive As Boolean
            Set(value As Boolean)
                Me("ContactIsActive") = value
            End Set
        End Property
        Public WriteOnly Property ContactLastName As String
            Set(value As String)
                Me("ContactLastName") = value
            End Set
        End Property
        Public WriteOnly Property ContactMobile As String
            Set(value As String)
                Me("ContactMobile") = value
            End Set
        End Property
        Public WriteOnly Property ContactNote As String
            Set(value As String)
                Me("ContactNote") = value
            End Set
        End Property
        Public WriteOnly Property ContactPhone1 As String
            Set(value As String)
                Me("ContactPhone1") = value
            End Set
        End Property
        Public WriteOnly Property ContactPhone2 As String
            Set(value As String)
                Me("ContactPhone2") = value
            End Set
        End Property
        ''' <summary>
        ''' The only Byte() column. A Byte() is a reference type, so unlike the Integer setters it
        ''' can receive Nothing.
        ''' </summary>
        Public WriteOnly Property ContactPicture As Byte()
            Set(value As Byte())
                Me("ContactPicture") = value
            End Set
        End Property
        Public WriteOnly Property ContactPosition As String
            Set(value As String)
                Me("ContactPosition") = value
            End Set
        End Property
        Public WriteOnly Property DepartmentID As Integer
            Set(value As Integer)
                Me("DepartmentID") = value
            End Set
        End Property
        Public WriteOnly Property SalutationID As Integer
            Set(value As Integer)
                Me("SalutationID") = value
            End Set
        End Property
        Public WriteOnly Property CompanyID As Integer
            Set(value As Integer)
                Me("CompanyID") = value
            End Set
        End Property
    End Class

    Public Class xContactsDataAdapter : Inherits TableAdapterBase(Of xContactsDataTable)
        Public Function Fill(ds As DataSet, ContactID As Object) As Integer
            ' Filters on ContactID only. Rows in other tables that share a CompanyID or
            ' DepartmentID are not touched here.
            Return FillBy(ds, "ContactID", ContactID)
        End Function
    End Class

    Public Class xLicensesDataSet : Inherits TypedDataSet
        Public ReadOnly xLicenses As xLicensesDataTable = AddTable(New xLicensesDataTable())
    End Class

    Public Class xLicensesDataTable : Inherits TypedTable(Of xLicensesRow)
        Public Sub New()
            ' The key is a caller-supplied String. LicenseDate is a dt column and is typed Date in
            ' the Add method.
            MyBase.New("LicenseKey key, LicenseValue s, LicenseDate dt")
        End Sub
        ''' <summary>
        ''' Example: AddxLicensesRow(k, v, d) fills LicenseKey, LicenseValue and LicenseDate in that
        ''' order. A Nothing date arrives as Date.MinValue.
        ''' </summary>
        Public Function AddxLicensesRow(LicenseKey As String, LicenseValue As String, LicenseDate As Date) As xLicensesRow
            Return AddRowOf(LicenseKey, LicenseValue, LicenseDate)
        End Function
    End Class

    ''' <summary>
    ''' LicenseValue is the only setter. LicenseKey and LicenseDate are written through
    ''' AddxLicensesRow or the indexer.
    ''' </summary>
    Public Class xLicensesRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property LicenseValue As String
            Set(value As String)
                Me("LicenseValue") = value
            End Set
        End Property
    End Class

    Public Class xLicensesDataAdapter : Inherits TableAdapterBase(Of xLicensesDataTable)
        Public Function Fill(ds As DataSet) As Integer
            Return FillBy(ds, "")
        End Function
        Public Function Fill(ds As DataSet, LicenseKey As Object) As Integer
            ' The key is a String here. It is typed Object to match the shape of every other keyed
            ' Fill.
            Return FillBy(ds, "LicenseKey", LicenseKey)
        End Function
    End Class

    Public Class xLicenseServerDataSet : Inherits TypedDataSet
        Public ReadOnly xLicenseServer As xLicenseServerDataTable = AddTable(New xLicenseServerDataTable())
    End Class

    Public Class xLicenseServerDataTable : Inherits TypedTable(Of xLicenseServerRow)
        Public Sub New()
            ' Same shape as xLicenses: a caller-supplied String key, a String value and a Date.
            MyBase.New("LicenseServerKey key, LicenseServerValue s, LicenseServerDate dt")
        End Sub
        ''' <summary>
        ''' Arguments map to key, value and date in that order. Key and value are both String, so a
        ''' swap compiles.
        ''' </summary>
        Public Function AddxLicenseServerRow(LicenseServerKey As String, LicenseServerValue As String, LicenseServerDate As Date) As xLicenseServerRow
            Return AddRowOf(LicenseServerKey, LicenseServerValue, LicenseServerDate)
        End Function
    End Class

    Public Class xLicenseServerRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        ''' <summary>
        ''' As in xLicensesRow, only the value column has a setter.
        ''' </summary>
        Public WriteOnly Property LicenseServerValue As String
            Set(value As String)
                Me("LicenseServerValue") = value
            End Set
        End Property
    End Class

    Public Class xLicenseServerDataAdapter : Inherits TableAdapterBase(Of xLicenseServerDataTable)
        Public Function Fill(ds As DataSet) As Integer
            Return FillBy(ds, "")
        End Function
        Public Function Fill(ds As DataSet, LicenseServerKey As Object) As Integer
            Return FillBy(ds, "LicenseServerKey", LicenseServerKey)
        End Function
    End Class

    Public Class xDepartmentDataSet : Inherits TypedDataSet
        Public ReadOnly xDepartment As xDepartmentDataTable = AddTable(New xDepartmentDataTable())
    End Class

    Public Class xDepartmentDataTable : Inherits TypedTable(Of xDepartmentRow)
        Public Sub New()
            ' An id, two String columns and a Boolean active flag.
            MyBase.New("DepartmentID id, DepartmentCode s, DepartmentName s, DepartmentIsActive b")
        End Sub
        ''' <summary>
        ''' Example: AddxDepartmentRow("ACC", "Accounts", True) sets code, name and flag. Code and
        ''' name are both String, so their order matters.
        ''' </summary>
        Public Function AddxDepartmentRow(DepartmentCode As String, DepartmentName As String, DepartmentIsActive As Boolean) As xDepartmentRow
            Return AddRowOf(DepartmentCode, DepartmentName, DepartmentIsActive)
        End Function
    End Class

    Public Class xDepartmentRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property DepartmentCode As String
            Set(value As String)
                Me("DepartmentCode") = value
            End Set
        End Property
        Public WriteOnly Property DepartmentIsActive As Boolean
            Set(value As Boolean)
                Me("DepartmentIsActive") = value
            End Set
        End Property
        Public WriteOnly Property DepartmentName As String
            Set(value As String)
                Me("DepartmentName") = value
            End Set
        End Property
    End Class

    Public Class xDepartmentDataAdapter : Inherits TableAdapterBase(Of xDepartmentDataTable)
        Public Function Fill(ds As DataSet, DepartmentID As Object) As Integer
            Return FillBy(ds, "DepartmentID", DepartmentID)
        End Function
    End Class

    Public Class xAttachmentDataSet : Inherits TypedDataSet
        Public ReadOnly xAttachment As xAttachmentDataTable = AddTable(New xAttachmentDataTable())
    End Class

    Public Class xAttachmentDataTable : Inherits TypedTable(Of xAttachmentRow)
        Public Sub New()
            ' ForeignID is an Integer column in position 1, ahead of the file name. Unlike the
            ' other Integer columns here, its name matches no table's id column in this file.
            MyBase.New("AttachmentID id, ForeignID i, AttachmentFileName s, AttachmentTypeID i")
        End Sub
        ''' <summary>
        ''' Example: AddxAttachmentRow(42, "scan.pdf", 2) sets ForeignID 42, the file name and
        ''' AttachmentTypeID 2. The two Integers can be swapped without a compile error.
        ''' </summary>
        Public Function AddxAttachmentRow(ForeignID As Integer, AttachmentFileName As String, AttachmentTypeID As Integer) As xAttachmentRow
            Return AddRowOf(ForeignID, AttachmentFileName, AttachmentTypeID)
        End Function
    End Class

    Public Class xAttachmentRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property AttachmentFileName As String
            Set(value As String)
                Me("AttachmentFileName") = value
            End Set
        End Property
        Public WriteOnly Property AttachmentTypeID As Integer
            Set(value As Integer)
                Me("AttachmentTypeID") = value
            End Set
        End Property
        Public WriteOnly Property ForeignID As Integer
            Set(value As Integer)
                Me("ForeignID") = value
            End Set
        End Property
    End Class

    Public Class xAttachmentDataAdapter : Inherits TableAdapterBase(Of xAttachmentDataTable)
        Public Function Fill(ds As DataSet, AttachmentID As Object) As Integer
            ' Filters by AttachmentID, not ForeignID, so attachments belonging to one foreign row
            ' cannot be selected with this overload.
            Return FillBy(ds, "AttachmentID", AttachmentID)
        End Function
    End Class

    Public Class xAttachmentTypeDataSet : Inherits TypedDataSet
        Public ReadOnly xAttachmentType As xAttachmentTypeDataTable = AddTable(New xAttachmentTypeDataTable())
    End Class

    Public Class xAttachmentTypeDataTable : Inherits TypedTable(Of xAttachmentTypeRow)
        Public Sub New()
            ' An id, a String description and a Boolean active flag, matching xCompanyTypes in
            ' shape.
            MyBase.New("AttachmentTypeID id, AttachmentTypeDescription s, AttachmentTypeIsActive b")
        End Sub
        ''' <summary>
        ''' The two arguments differ in type, so a reversal fails to compile.
        ''' </summary>
        Public Function AddxAttachmentTypeRow(AttachmentTypeDescription As String, AttachmentTypeIsActive As Boolean) As xAttachmentTypeRow
            Return AddRowOf(AttachmentTypeDescription, AttachmentTypeIsActive)
        End Function
    End Class

    Public Class xAttachmentTypeRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property AttachmentTypeDescription As String
            Set(value As String)
                Me("AttachmentTypeDescription") = value
            End Set
        End Property
        Public WriteOnly Property AttachmentTypeIsActive As Boolean
            Set(value As Boolean)
                Me("AttachmentTypeIsActive") = value
            End Set
        End Property
    End Class

    Public Class xAttachmentTypeDataAdapter : Inherits TableAdapterBase(Of xAttachmentTypeDataTable)
        Public Function Fill(ds As DataSet, AttachmentTypeID As Object) As Integer
            Return FillBy(ds, "AttachmentTypeID", AttachmentTypeID)
        End Function
    End Class

    Public Class xErrorLoggingDataSet : Inherits TypedDataSet
        Public ReadOnly xErrorLogging As xErrorLoggingDataTable = AddTable(New xErrorLoggingDataTable())
    End Class

    Public Class xErrorLoggingDataTable : Inherits TypedTable(Of xErrorLoggingRow)
        Public Sub New()
            ' Four columns: the id, a String description, a Date and an Integer UserID whose name
            ' matches the id column of xUsers.
            MyBase.New("ErrorLoggingID id, ErrorLoggingDescription s, ErrorLoggingDate dt, UserID i")
        End Sub
        ''' <summary>
        ''' Example: AddxErrorLoggingRow(msg, Now, 5) sets the description, the date and UserID 5.
        ''' Passing Nothing for UserID yields 0.
        ''' </summary>
        Public Function AddxErrorLoggingRow(ErrorLoggingDescription As String, ErrorLoggingDate As Date, UserID As Integer) As xErrorLoggingRow
            Return AddRowOf(ErrorLoggingDescription, ErrorLoggingDate, UserID)
        End Function
    End Class

    ''' <summary>
    ''' This row class declares no setters, so every column is written by AddxErrorLoggingRow or
    ''' through the indexer.
    ''' </summary>
    Public Class xErrorLoggingRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

    ''' <summary>
    ''' Declares no members of its own. Everything it offers comes from TableAdapterBase(Of
    ''' xErrorLoggingDataTable).
    ''' </summary>
    Public Class xErrorLoggingDataAdapter : Inherits TableAdapterBase(Of xErrorLoggingDataTable)
    End Class

End Namespace
