' Typed DataSets and DataAdapters over the application tables (a*, part 1).
' Column 0 is the key; AddXxxRow takes every column after an identity key, in order (aQuotes: not QuoteTotal).
' Update INSERTs Added rows, UPDATEs Modified rows by key, DELETEs Deleted rows.

Namespace ValtatiaGeneric

    Public Class aJobsDataSet : Inherits TypedDataSet
        ''' <summary>
        ''' A new aJobsDataSet already holds an empty aJobs table. The same object is reachable
        ''' through this field and through Tables("aJobs").
        ''' </summary>
        Public ReadOnly aJobs As aJobsDataTable = AddTable(New aJobsDataTable())
    End Class

    Public Class aJobsDataTable : Inherits TypedTable(Of aJobsRow)
        Public Sub New()
            ' Nineteen columns. JobID is the identity, so AddaJobsRow takes the other eighteen,
            ' and JobDate, the only dt column, has no default.
            MyBase.New("JobID id, JobNumber s, JobRevision s, JobOrderNumber s, JobDescription s, JobDate dt, ConstructionCodeID i, MaterialID i, StatusID i, JobNote s, CompanyID i, JobContactID i, JobPhone s, JobEmail s, SupervisorID i, JobIsSurfaceRequired b, JobSurfaceType s, JobIsHydroRequired b, JobHydroType s")
        End Sub
        ''' <summary>
        ''' AddRowOf writes by position, so JobNumber lands in column 1 and JobHydroType in column
        ''' 18. A Nothing String argument keeps "", but value-type arguments are always written, so
        ''' a Nothing JobDate stores Date.MinValue rather than DBNull.
        ''' </summary>
        Public Function AddaJobsRow(JobNumber As String, JobRevision As String, JobOrderNumber As String, JobDescription As String, JobDate As Date, ConstructionCodeID As Integer, MaterialID As Integer, StatusID As Integer, JobNote As String, CompanyID As Integer, JobContactID As Integer, JobPhone As String, JobEmail As String, SupervisorID As Integer, JobIsSurfaceRequired As Boolean, JobSurfaceType As String, JobIsHydroRequired As Boolean, JobHydroType As String) As aJobsRow
            Return AddRowOf(JobNumber, JobRevision, JobOrderNumber, JobDescription, JobDate, ConstructionCodeID, MaterialID, StatusID, JobNote, CompanyID, JobContactID, JobPhone, JobEmail, SupervisorID, JobIsSurfaceRequired, JobSurfaceType, JobIsHydroRequired, JobHydroType)
        End Function
    End Class

    ''' <summary>
    ''' JobNumber and JobID have no setter, so they can be set only through AddaJobsRow or the row
    ''' indexer. Reading any column also goes through the indexer, because every property here is
    ''' write-only.
    ''' </summary>
    Public Class aJobsRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property CompanyID As Integer
            Set(value As Integer)
                ' Each setter writes by column name. On an Unchanged row this marks the row
                ' Modified, so the next Update sends an UPDATE keyed on JobID.
                Me("CompanyID") = value
            End Set
        End Property
        Public WriteOnly Property ConstructionCodeID As Integer
            Set(value As Integer)
                Me("ConstructionCodeID") = value
            End Set
        End Property
        Public WriteOnly Property JobContactID As Integer
            Set(value As Integer)
                Me("JobContactID") = value
            End Set
        End Property
        Public WriteOnly Property JobDate As Date
            Set(value As Date)
                Me("JobDate") = value
            End Set
        End Property
        Public WriteOnly Property JobDescription As String
            Set(value As String)
                Me("JobDescription") = value
            End Set
        End Property
        Public WriteOnly Property JobEmail As String
            Set(value As String)
                Me("JobEmail") = value
            End Set
        End Property
        Public WriteOnly Property JobHydroType As String
            Set(value As String)
                Me("JobHydroType") = value
            End Set
        End Property
        Public WriteOnly Property JobIsHydroRequired As Boolean
            Set(value As Boolean)
                Me("JobIsHydroRequired") = value
            End Set
        End Property
        Public WriteOnly Property JobIsSurfaceRequired As Boolean
            Set(value As Boolean)
                Me("JobIsSurfaceRequired") = value
            End Set
        End Property
        Public WriteOnly Property JobNote As String
            Set(value As String)
                Me("JobNote") = value
            End Set
        End Property
        Public WriteOnly Property JobOrderNumber As String
            Set(value As String)
                Me("JobOrderNumber") = value
            End Set
        End Property
        Public WriteOnly Property JobPhone As String
            Set(value As String)
                Me("JobPhone") = value
            End Set
        End Property
        Public WriteOnly Property JobRevision As String
            Set(value As String)
                Me("JobRevision") = value
            End Set
        End Property
        Public WriteOnly Property JobSurfaceType As String
            Set(value As String)
                Me("JobSurfaceType") = value
            End Set
        End Property
        Public WriteOnly Property MaterialID As Integer
            Set(value As Integer)
                Me("MaterialID") = value
            End Set
        End Property
        Public WriteOnly Property StatusID As Integer
            Set(value As Integer)
                Me("StatusID") = value
            End Set
        End Property
        Public WriteOnly Property SupervisorID As Integer
            Set(value As Integer)
                Me("SupervisorID") = value
            End Set
        End Property
    End Class

    Public Class aJobsDataAdapter : Inherits TableAdapterBase(Of aJobsDataTable)
        Public Function Fill(ds As DataSet, JobID As Object) As Integer
            Return FillBy(ds, "JobID", JobID)
        End Function
    End Class

    Public Class aMaterialsDataSet : Inherits TypedDataSet
        ''' <summary>
        ''' The DataSet carries one table named "aMaterials", the name aMaterialsDataAdapter looks
        ''' up in both Fill and Update.
        ''' </summary>
        Public ReadOnly aMaterials As aMaterialsDataTable = AddTable(New aMaterialsDataTable())
    End Class

    Public Class aMaterialsDataTable : Inherits TypedTable(Of aMaterialsRow)
        Public Sub New()
            ' Two columns: the Integer identity MaterialID, which Update leaves out of the INSERT,
            ' and one String defaulting to "".
            MyBase.New("MaterialID id, MaterialDescription s")
        End Sub
        Public Function AddaMaterialsRow(MaterialDescription As String) As aMaterialsRow
            ' For example, AddaMaterialsRow("Steel") gives an Added row with MaterialID DBNull.
            ' After Update it is still DBNull in memory until the table is filled again.
            Return AddRowOf(MaterialDescription)
        End Function
    End Class

    Public Class aMaterialsRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        ''' <summary>
        ''' The only data column has a setter, so every non-key value of this row can be set by
        ''' property.
        ''' </summary>
        Public WriteOnly Property MaterialDescription As String
            Set(value As String)
                Me("MaterialDescription") = value
            End Set
        End Property
    End Class

    Public Class aMaterialsDataAdapter : Inherits TableAdapterBase(Of aMaterialsDataTable)
        Public Function Fill(ds As DataSet, MaterialID As Object) As Integer
            ' MaterialID is typed Object, so Nothing is accepted and sent as a DBNull parameter in
            ' a plain equality test.
            Return FillBy(ds, "MaterialID", MaterialID)
        End Function
    End Class

    Public Class aConstructionCodesDataSet : Inherits TypedDataSet
        ''' <summary>
        ''' The field initialiser runs when the DataSet is constructed, so the table exists before
        ''' any Fill.
        ''' </summary>
        Public ReadOnly aConstructionCodes As aConstructionCodesDataTable = AddTable(New aConstructionCodesDataTable())
    End Class

    Public Class aConstructionCodesDataTable : Inherits TypedTable(Of aConstructionCodesRow)
        Public Sub New()
            ' Same shape as aMaterials: the ConstructionCodeID identity, then one String
            ' description.
            MyBase.New("ConstructionCodeID id, ConstructionCodeDescription s")
        End Sub
        Public Function AddaConstructionCodesRow(ConstructionCodeDescription As String) As aConstructionCodesRow
            ' A Nothing description leaves the column as "", so the later INSERT sends an empty
            ' string, not NULL.
            Return AddRowOf(ConstructionCodeDescription)
        End Function
    End Class

    Public Class aConstructionCodesRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        ''' <summary>
        ''' Setting the description on a filled row is enough for Update to write it back under the
        ''' row's Original key.
        ''' </summary>
        Public WriteOnly Property ConstructionCodeDescription As String
            Set(value As String)
                Me("ConstructionCodeDescription") = value
            End Set
        End Property
    End Class

    Public Class aConstructionCodesDataAdapter : Inherits TableAdapterBase(Of aConstructionCodesDataTable)
        Public Function Fill(ds As DataSet, ConstructionCodeID As Object) As Integer
            ' A value of 0 does not select all rows. The filter is a plain equality, unlike the
            ' "#" form in Query, which drops a 0 filter.
            Return FillBy(ds, "ConstructionCodeID", ConstructionCodeID)
        End Function
    End Class

    Public Class aTestTypesDataSet : Inherits TypedDataSet
        ''' <summary>
        ''' Fill and Update both need a table named "aTestTypes" in the DataSet, which this field
        ''' supplies.
        ''' </summary>
        Public ReadOnly aTestTypes As aTestTypesDataTable = AddTable(New aTestTypesDataTable())
    End Class

    Public Class aTestTypesDataTable : Inherits TypedTable(Of aTestTypesRow)
        Public Sub New()
            ' TestTypeID is Integer, so Update's INSERT lists only TestTypeDescription.
            MyBase.New("TestTypeID id, TestTypeDescription s")
        End Sub
        Public Function AddaTestTypesRow(TestTypeDescription As String) As aTestTypesRow
            ' The single argument fills column 1, and the Added row goes out as one INSERT on the
            ' next Update.
            Return AddRowOf(TestTypeDescription)
        End Function
    End Class

    Public Class aTestTypesRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property TestTypeDescription As String
            Set(value As String)
                Me("TestTypeDescription") = value
            End Set
        End Property
    End Class

    Public Class aTestTypesDataAdapter : Inherits TableAdapterBase(Of aTestTypesDataTable)
        Public Function Fill(ds As DataSet, TestTypeID As Object) As Integer
            ' The SELECT lists both columns by name in constructor order.
            Return FillBy(ds, "TestTypeID", TestTypeID)
        End Function
    End Class

    Public Class aTestsDataSet : Inherits TypedDataSet
        Public ReadOnly aTests As aTestsDataTable = AddTable(New aTestsDataTable())
    End Class

    Public Class aTestsDataTable : Inherits TypedTable(Of aTestsRow)
        Public Sub New()
            ' Four columns. TestTypeID here is a plain Integer data column (code i) defaulting to
            ' 0, not an identity.
            MyBase.New("TestID id, TestDescription s, TestWeldType s, TestTypeID i")
        End Sub
        Public Function AddaTestsRow(TestDescription As String, TestWeldType As String, TestTypeID As Integer) As aTestsRow
            ' For example, AddaTestsRow("Bend", "Butt", 3) fills columns 1 to 3 in that order.
            ' Swapping the two String arguments would store them in the wrong columns without any
            ' error.
            Return AddRowOf(TestDescription, TestWeldType, TestTypeID)
        End Function
    End Class

    ''' <summary>
    ''' Every data column of aTests has a setter. Only TestID, the key, has none.
    ''' </summary>
    Public Class aTestsRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property TestDescription As String
            Set(value As String)
                Me("TestDescription") = value
            End Set
        End Property
        Public WriteOnly Property TestTypeID As Integer
            Set(value As Integer)
                ' An Integer written here is sent as an Int parameter, but as a NULL of type Int
                ' when the column holds DBNull.
                Me("TestTypeID") = value
            End Set
        End Property
        Public WriteOnly Property TestWeldType As String
            Set(value As String)
                Me("TestWeldType") = value
            End Set
        End Property
    End Class

    Public Class aTestsDataAdapter : Inherits TableAdapterBase(Of aTestsDataTable)
        Public Function Fill(ds As DataSet, TestID As Object) As Integer
            ' When ds holds aTests, the key argument is converted to Integer before it is bound to
            ' @p0.
            Return FillBy(ds, "TestID", TestID)
        End Function
    End Class

    Public Class aProceduresDataSet : Inherits TypedDataSet
        ''' <summary>
        ''' A typed table for aProcedures, registered under that name in the DataSet's Tables.
        ''' </summary>
        Public ReadOnly aProcedures As aProceduresDataTable = AddTable(New aProceduresDataTable())
    End Class

    Public Class aProceduresDataTable : Inherits TypedTable(Of aProceduresRow)
        Public Sub New()
            ' ProcedureIsActive (b) defaults to False, so a row made with NewRow starts out
            ' inactive until the setter or the indexer changes it.
            MyBase.New("ProcedureID id, ProcedureDescription s, ProcedureIsActive b")
        End Sub
        Public Function AddaProceduresRow(ProcedureDescription As String, ProcedureIsActive As Boolean) As aProceduresRow
            ' Both arguments are always written. The Boolean is never Nothing, and Nothing for the
            ' description keeps "".
            Return AddRowOf(ProcedureDescription, ProcedureIsActive)
        End Function
    End Class

    Public Class aProceduresRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property ProcedureDescription As String
            Set(value As String)
                Me("ProcedureDescription") = value
            End Set
        End Property
        Public WriteOnly Property ProcedureIsActive As Boolean
            Set(value As Boolean)
                ' Toggling the flag on a filled row marks the row Modified, so Update rewrites
                ' ProcedureDescription as well, because UPDATE sets every data column.
                Me("ProcedureIsActive") = value
            End Set
        End Property
    End Class

    Public Class aProceduresDataAdapter : Inherits TableAdapterBase(Of aProceduresDataTable)
        Public Function Fill(ds As DataSet, ProcedureID As Object) As Integer
            ' The result is the number of rows Fill added, 0 when the key has no match.
            Return FillBy(ds, "ProcedureID", ProcedureID)
        End Function
    End Class

    Public Class aProcessesDataSet : Inherits TypedDataSet
        ''' <summary>
        ''' Each new aProcessesDataSet owns its own aProcesses table instance.
        ''' </summary>
        Public ReadOnly aProcesses As aProcessesDataTable = AddTable(New aProcessesDataTable())
    End Class

    Public Class aProcessesDataTable : Inherits TypedTable(Of aProcessesRow)
        Public Sub New()
            ' Mirrors aProcedures: an identity key, a String description and a Boolean flag
            ' defaulting to False.
            MyBase.New("ProcessID id, ProcessDescription s, ProcessIsActive b")
        End Sub
        Public Function AddaProcessesRow(ProcessDescription As String, ProcessIsActive As Boolean) As aProcessesRow
            ' The row is Added and has DBNull in ProcessID until it is filled again from the
            ' database.
            Return AddRowOf(ProcessDescription, ProcessIsActive)
        End Function
    End Class

    Public Class aProcessesRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property ProcessDescription As String
            Set(value As String)
                Me("ProcessDescription") = value
            End Set
        End Property
        Public WriteOnly Property ProcessIsActive As Boolean
            Set(value As Boolean)
                ' A row Deleted through the table is sent as "DELETE FROM aProcesses WHERE
                ' ProcessID = @k" using its Original key.
                Me("ProcessIsActive") = value
            End Set
        End Property
    End Class

    Public Class aProcessesDataAdapter : Inherits TableAdapterBase(Of aProcessesDataTable)
        Public Function Fill(ds As DataSet, ProcessID As Object) As Integer
            ' Selects ProcessID, ProcessDescription and ProcessIsActive.
            Return FillBy(ds, "ProcessID", ProcessID)
        End Function
    End Class

    Public Class aEmployeeProceduresDataSet : Inherits TypedDataSet
        ''' <summary>
        ''' Holds the typed table that the aEmployeeProcedures adapter fills and updates.
        ''' </summary>
        Public ReadOnly aEmployeeProcedures As aEmployeeProceduresDataTable = AddTable(New aEmployeeProceduresDataTable())
    End Class

    Public Class aEmployeeProceduresDataTable : Inherits TypedTable(Of aEmployeeProceduresRow)
        Public Sub New()
            ' Five columns. ContactID and ProcedureID are Integers defaulting to 0, and
            ' EmployeeProcedureExpireDate has no default, so it stays DBNull on a row made with
            ' NewRow.
            MyBase.New("EmployeeProcedureID id, ContactID i, ProcedureID i, EmployeeProcedureExpireDate dt, EmployeeProcedureIsExpired b")
        End Sub
        Public Function AddaEmployeeProceduresRow(ContactID As Integer, ProcedureID As Integer, EmployeeProcedureExpireDate As Date, EmployeeProcedureIsExpired As Boolean) As aEmployeeProceduresRow
            ' The expiry date is a Date parameter, so this method always stores a value in it,
            ' never DBNull.
            Return AddRowOf(ContactID, ProcedureID, EmployeeProcedureExpireDate, EmployeeProcedureIsExpired)
        End Function
    End Class

    ''' <summary>
    ''' All four data columns have setters.
    ''' </summary>
    Public Class aEmployeeProceduresRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property ContactID As Integer
            Set(value As Integer)
                Me("ContactID") = value
            End Set
        End Property
        Public WriteOnly Property EmployeeProcedureExpireDate As Date
            Set(value As Date)
                ' A DBNull date, present only on rows not built with AddaEmployeeProceduresRow, is
                ' sent as a NULL of type DateTime.
                Me("EmployeeProcedureExpireDate") = value
            End Set
        End Property
        Public WriteOnly Property EmployeeProcedureIsExpired As Boolean
            Set(value As Boolean)
                Me("EmployeeProcedureIsExpired") = value
            End Set
        End Property
        Public WriteOnly Property ProcedureID As Integer
            Set(value As Integer)
                Me("ProcedureID") = value
            End Set
        End Property
    End Class

    Public Class aEmployeeProceduresDataAdapter : Inherits TableAdapterBase(Of aEmployeeProceduresDataTable)
        Public Function Fill(ds As DataSet, EmployeeProcedureID As Object) As Integer
            ' Only the key filter is offered. FillBy is Protected, so other filters can be used
            ' only inside an adapter class.
            Return FillBy(ds, "EmployeeProcedureID", EmployeeProcedureID)
        End Function
    End Class

    Public Class aPartCategoriesDataSet : Inherits TypedDataSet
        ''' <summary>
        ''' The table is named "aPartCategories", the same name the adapter derives from its own
        ''' class name.
        ''' </summary>
        Public ReadOnly aPartCategories As aPartCategoriesDataTable = AddTable(New aPartCategoriesDataTable())
    End Class

    Public Class aPartCategoriesDataTable : Inherits TypedTable(Of aPartCategoriesRow)
        Public Sub New()
            ' The identity key PartCategoryID, then one String description defaulting to "".
            MyBase.New("PartCategoryID id, PartCategoryDescription s")
        End Sub
        Public Function AddaPartCategoriesRow(PartCategoryDescription As String) As aPartCategoriesRow
            ' The description lands in column 1, and PartCategoryID stays DBNull in memory.
            Return AddRowOf(PartCategoryDescription)
        End Function
    End Class

    Public Class aPartCategoriesRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property PartCategoryDescription As String
            Set(value As String)
                ' Writes by name, so a renamed column in the constructor list would make this
                ' setter throw an ArgumentException.
                Me("PartCategoryDescription") = value
            End Set
        End Property
    End Class

    Public Class aPartCategoriesDataAdapter : Inherits TableAdapterBase(Of aPartCategoriesDataTable)
        Public Function Fill(ds As DataSet, PartCategoryID As Object) As Integer
            ' The key argument is bound as @p0 in "PartCategoryID = @p0".
            Return FillBy(ds, "PartCategoryID", PartCategoryID)
        End Function
    End Class

    Public Class aPartsDataSet : Inherits TypedDataSet
        ''' <summary>
        ''' Holds one aParts table, created when the DataSet is constructed.
        ''' </summary>
        Public ReadOnly aParts As aPartsDataTable = AddTable(New aPartsDataTable())
    End Class

    Public Class aPartsDataTable : Inherits TypedTable(Of aPartsRow)
        Public Sub New()
            ' Twenty columns. PartLastPurchasePrice and PartQuantityOnHand are Double (f)
            ' defaulting to 0.0, PartReserved is Integer, and PartLastPurchaseDate is the only
            ' column without a default.
            MyBase.New("PartID id, PartNumber s, PartName s, PartDescription s, PartIsActive b, PartLastPurchasePrice f, PartLastPurchaseDate dt, PartMYOBNumber s, PartQuantityOnHand f, PartMainCategory s, PartSubCategory1 s, PartSubCategory2 s, PartSubCategory3 s, PartSubCategory4 s, PartSubCategory5 s, PartBatchNumberRequired b, PartHeatCertRequired b, PartReserved i, PartCategoryID i, MeasureUnitID i")
        End Sub
        Public Function AddaPartsRow(PartNumber As String, PartName As String, PartDescription As String, PartIsActive As Boolean, PartLastPurchasePrice As Double, PartLastPurchaseDate As Date, PartMYOBNumber As String, PartQuantityOnHand As Double, PartMainCategory As String, PartSubCategory1 As String, PartSubCategory2 As String, PartSubCategory3 As String, PartSubCategory4 As String, PartSubCategory5 As String, PartBatchNumberRequired As Boolean, PartHeatCertRequired As Boolean, PartReserved As Integer, PartCategoryID As Integer, MeasureUnitID As Integer) As aPartsRow
            ' Nineteen arguments in column order. For example, PartNumber goes to column 1 and
            ' MeasureUnitID to column 19, so every parameter between them must keep its position
            ' to match the list.
            Return AddRowOf(PartNumber, PartName, PartDescription, PartIsActive, PartLastPurchasePrice, PartLastPurchaseDate, PartMYOBNumber, PartQuantityOnHand, PartMainCategory, PartSubCategory1, PartSubCategory2, PartSubCategory3, PartSubCategory4, PartSubCategory5, PartBatchNumberRequired, PartHeatCertRequired, PartReserved, PartCategoryID, MeasureUnitID)
        End Function
    End Class

    ''' <summary>
    ''' PartReserved is the only data column without a setter. Apart from AddaPartsRow, it is set
    ''' only through the indexer.
    ''' </summary>
    Public Class aPartsRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property MeasureUnitID As Integer
            Set(value As Integer)
                Me("MeasureUnitID") = value
            End Set
        End Property
        Public WriteOnly Property PartBatchNumberRequired As Boolean
            Set(value As Boolean)
                Me("PartBatchNumberRequired") = value
            End Set
        End Property
        Public WriteOnly Property PartCategoryID As Integer
            Set(value As Integer)
                Me("PartCategoryID") = value
            End Set
        End Property
        Public WriteOnly Property PartDescription As String
            Set(value As String)
                Me("PartDescription") = value
            End Set
        End Property
        Public WriteOnly Property PartHeatCertRequired As Boolean
            Set(value As Boolean)
                Me("PartHeatCertRequired") = value
            End Set
        End Property
        Public WriteOnly Property PartIsActive As Boolean
            Set(value As Boolean)
                Me("PartIsActive") = value
            End Set
        End Property
        Public WriteOnly Property PartLastPurchaseDate As Date
            Set(value As Date)
                Me("PartLastPurchaseDate") = value
            End Set
        End Property
        Public WriteOnly Property PartLastPurchasePrice As Double
            Set(value As Double)
                ' A Double that is present is typed by AddWithValue from the value. Only DBNull
                ' falls back to SqlDbType.Float.
                Me("PartLastPurchasePrice") = value
            End Set
        End Property
        Public WriteOnly Property PartMYOBNumber As String
            Set(value As String)
                Me("PartMYOBNumber") = value
            End Set
        End Property
        Public WriteOnly Property PartMainCategory As String
            Set(value As String)
                Me("PartMainCategory") = value
            End Set
        End Property
        Public WriteOnly Property PartName As String
            Set(value As String)
                Me("PartName") = value
            End Set
        End Property
        Public WriteOnly Property PartNumber As String
            Set(value As String)
                Me("PartNumber") = value
            End Set
        End Property
        ''' <summary>
        ''' PartQuantityOnHand is written as given. Nothing shown here adjusts it from other tables.
        ''' </summary>
        Public WriteOnly Property PartQuantityOnHand As Double
            Set(value As Double)
                Me("PartQuantityOnHand") = value
            End Set
        End Property
        Public WriteOnly Property PartSubCategory1 As String
            Set(value As String)
                Me("PartSubCategory1") = value
            End Set
        End Property
        Public WriteOnly Property PartSubCategory2 As String
            Set(value As String)
                Me("PartSubCategory2") = value
            End Set
        End Property
        Public WriteOnly Property PartSubCategory3 As String
            Set(value As String)
                Me("PartSubCategory3") = value
            End Set
        End Property
        Public WriteOnly Property PartSubCategory4 As String
            Set(value As String)
                Me("PartSubCategory4") = value
            End Set
        End Property
        Public WriteOnly Property PartSubCategory5 As String
            Set(value As String)
                Me("PartSubCategory5") = value
            End Set
        End Property
    End Class

    Public Class aPartsDataAdapter : Inherits TableAdapterBase(Of aPartsDataTable)
        Public Function Fill(ds As DataSet, PartID As Object) As Integer
            ' Because the SELECT lists all twenty columns by name, every one of them must exist in
            ' the aParts database table.
            Return FillBy(ds, "PartID", PartID)
        End Function
    End Class

    Public Class aEquipmentDataSet : Inherits TypedDataSet
        ''' <summary>
        ''' The aEquipment table lives in this DataSet under that name.
        ''' </summary>
        Public ReadOnly aEquipment As aEquipmentDataTable = AddTable(New aEquipmentDataTable())
    End Class

    Public Class aEquipmentDataTable : Inherits TypedTable(Of aEquipmentRow)
        Public Sub New()
            ' Five columns. EquipmentRate is Double and defaults to 0.0, and EquipmentIsActive
            ' defaults to False.
            MyBase.New("EquipmentID id, EquipmentCode s, EquipmentDescription s, EquipmentIsActive b, EquipmentRate f")
        End Sub
        Public Function AddaEquipmentRow(EquipmentCode As String, EquipmentDescription As String, EquipmentIsActive As Boolean, EquipmentRate As Double) As aEquipmentRow
            ' EquipmentCode is only a data column. The key is EquipmentID, so Update matches rows
            ' by EquipmentID, never by code.
            Return AddRowOf(EquipmentCode, EquipmentDescription, EquipmentIsActive, EquipmentRate)
        End Function
    End Class

    Public Class aEquipmentRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property EquipmentCode As String
            Set(value As String)
                Me("EquipmentCode") = value
            End Set
        End Property
        Public WriteOnly Property EquipmentDescription As String
            Set(value As String)
                Me("EquipmentDescription") = value
            End Set
        End Property
        Public WriteOnly Property EquipmentIsActive As Boolean
            Set(value As Boolean)
                Me("EquipmentIsActive") = value
            End Set
        End Property
        Public WriteOnly Property EquipmentRate As Double
            Set(value As Double)
                ' Changing only the rate still makes Update rewrite all four data columns of the
                ' row.
                Me("EquipmentRate") = value
            End Set
        End Property
    End Class

    Public Class aEquipmentDataAdapter : Inherits TableAdapterBase(Of aEquipmentDataTable)
        Public Function Fill(ds As DataSet, EquipmentID As Object) As Integer
            ' A Nothing key is sent as DBNull in a plain equality test.
            Return FillBy(ds, "EquipmentID", EquipmentID)
        End Function
    End Class

    Public Class aJobTestsDataSet : Inherits TypedDataSet
        ''' <summary>
        ''' A single-table DataSet for aJobTests.
        ''' </summary>
        Public ReadOnly aJobTests As aJobTestsDataTable = AddTable(New aJobTestsDataTable())
    End Class

    Public Class aJobTestsDataTable : Inherits TypedTable(Of aJobTestsRow)
        Public Sub New()
            ' Four columns. JobID and TestID are Integer data columns defaulting to 0, and
            ' JobTestPercentage is Double.
            MyBase.New("JobTestID id, JobID i, TestID i, JobTestPercentage f")
        End Sub
        Public Function AddaJobTestsRow(JobID As Integer, TestID As Integer, JobTestPercentage As Double) As aJobTestsRow
            ' For example, AddaJobTestsRow(12, 3, 50.0) stores 12, 3 and 50.0 in columns 1 to 3.
            ' The percentage is kept exactly as passed.
            Return AddRowOf(JobID, TestID, JobTestPercentage)
        End Function
    End Class

    ''' <summary>
    ''' All three data columns have setters.
    ''' </summary>
    Public Class aJobTestsRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property JobID As Integer
            Set(value As Integer)
                Me("JobID") = value
            End Set
        End Property
        Public WriteOnly Property JobTestPercentage As Double
            Set(value As Double)
                Me("JobTestPercentage") = value
            End Set
        End Property
        Public WriteOnly Property TestID As Integer
            Set(value As Integer)
                Me("TestID") = value
            End Set
        End Property
    End Class

    Public Class aJobTestsDataAdapter : Inherits TableAdapterBase(Of aJobTestsDataTable)
        Public Function Fill(ds As DataSet, JobTestID As Object) As Integer
            ' The filter is on JobTestID, the key. JobID is not a filter here.
            Return FillBy(ds, "JobTestID", JobTestID)
        End Function
    End Class

    Public Class aChargeTypeDataSet : Inherits TypedDataSet
        ''' <summary>
        ''' Holds the typed aChargeType table.
        ''' </summary>
        Public ReadOnly aChargeType As aChargeTypeDataTable = AddTable(New aChargeTypeDataTable())
    End Class

    Public Class aChargeTypeDataTable : Inherits TypedTable(Of aChargeTypeRow)
        Public Sub New()
            ' Seven columns: two Double rates defaulting to 0.0, ChargeTypeOrder as an Integer,
            ' and three String columns defaulting to "".
            MyBase.New("ChargeTypeID id, ChargeTypeDescription s, ChargeTypeRate f, ChargeTypeHyRate f, ChargeTypeGroup s, ChargeTypeOrder i, ChargeTypeCategory s")
        End Sub
        Public Function AddaChargeTypeRow(ChargeTypeDescription As String, ChargeTypeRate As Double, ChargeTypeHyRate As Double, ChargeTypeGroup As String, ChargeTypeOrder As Integer, ChargeTypeCategory As String) As aChargeTypeRow
            ' The six arguments follow the column list, with ChargeTypeDescription first and
            ' ChargeTypeCategory last.
            Return AddRowOf(ChargeTypeDescription, ChargeTypeRate, ChargeTypeHyRate, ChargeTypeGroup, ChargeTypeOrder, ChargeTypeCategory)
        End Function
    End Class

    ''' <summary>
    ''' Only the two rates have setters. Description, Group, Order and Category change only through
    ''' AddaChargeTypeRow or the indexer.
    ''' </summary>
    Public Class aChargeTypeRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property ChargeTypeHyRate As Double
            Set(value As Double)
                Me("ChargeTypeHyRate") = value
            End Set
        End Property
        Public WriteOnly Property ChargeTypeRate As Double
            Set(value As Double)
                Me("ChargeTypeRate") = value
            End Set
        End Property
    End Class

    Public Class aChargeTypeDataAdapter : Inherits TableAdapterBase(Of aChargeTypeDataTable)
        Public Function Fill(ds As DataSet, ChargeTypeID As Object) As Integer
            ' Returns the matching charge type row, appended to whatever aChargeType already
            ' holds.
            Return FillBy(ds, "ChargeTypeID", ChargeTypeID)
        End Function
    End Class

    Public Class aClientSupplyDataSet : Inherits TypedDataSet
        ''' <summary>
        ''' One table named "aClientSupply".
        ''' </summary>
        Public ReadOnly aClientSupply As aClientSupplyDataTable = AddTable(New aClientSupplyDataTable())
    End Class

    Public Class aClientSupplyDataTable : Inherits TypedTable(Of aClientSupplyRow)
        Public Sub New()
            ' Thirteen columns. ClientSupplyDate and ClientSupplyReturnDate are dt columns without
            ' defaults, and the two quantities are Double.
            MyBase.New("ClientSupplyID id, ClientSupplySupplier s, ClientSupplyDate dt, ClientSupplyDeliveryDocket s, ClientSupplyInvoiceNo s, ClientSupplyPartNumber s, ClientSupplyPartDescription s, ClientSupplyHeatNumber s, ClientSupplyQuantity f, ClientSupplyQuantityUsed f, ClientSupplyIsReturn b, ClientSupplyReturnDate dt, JobID i")
        End Sub
        Public Function AddaClientSupplyRow(ClientSupplySupplier As String, ClientSupplyDate As Date, ClientSupplyDeliveryDocket As String, ClientSupplyInvoiceNo As String, ClientSupplyPartNumber As String, ClientSupplyPartDescription As String, ClientSupplyHeatNumber As String, ClientSupplyQuantity As Double, ClientSupplyQuantityUsed As Double, ClientSupplyIsReturn As Boolean, ClientSupplyReturnDate As Date, JobID As Integer) As aClientSupplyRow
            ' ClientSupplyReturnDate is a Date parameter, so a row built here always stores a
            ' return date value, even when ClientSupplyIsReturn is False.
            Return AddRowOf(ClientSupplySupplier, ClientSupplyDate, ClientSupplyDeliveryDocket, ClientSupplyInvoiceNo, ClientSupplyPartNumber, ClientSupplyPartDescription, ClientSupplyHeatNumber, ClientSupplyQuantity, ClientSupplyQuantityUsed, ClientSupplyIsReturn, ClientSupplyReturnDate, JobID)
        End Function
    End Class

    ''' <summary>
    ''' JobID is the only data column without a setter.
    ''' </summary>
    Public Class aClientSupplyRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property ClientSupplyDate As Date
            Set(value As Date)
                Me("ClientSupplyDate") = value
            End Set
        End Property
        Public WriteOnly Property ClientSupplyDeliveryDocket As String
            Set(value As String)
                Me("ClientSupplyDeliveryDocket") = value
            End Set
        End Property
        Public WriteOnly Property ClientSupplyHeatNumber As String
            Set(value As String)
                Me("ClientSupplyHeatNumber") = value
            End Set
        End Property
        Public WriteOnly Property ClientSupplyInvoiceNo As String
            Set(value As String)
                Me("ClientSupplyInvoiceNo") = value
            End Set
        End Property
        Public WriteOnly Property ClientSupplyIsReturn As Boolean
            Set(value As Boolean)
                Me("ClientSupplyIsReturn") = value
            End Set
        End Property
        Public WriteOnly Property ClientSupplyPartDescription As String
            Set(value As String)
                Me("ClientSupplyPartDescription") = value
            End Set
        End Property
        Public WriteOnly Property ClientSupplyPartNumber As String
            Set(value As String)
                Me("ClientSupplyPartNumber") = value
            End Set
        End Property
        Public WriteOnly Property ClientSupplyQuantity As Double
            Set(value As Double)
                Me("ClientSupplyQuantity") = value
            End Set
        End Property
        ''' <summary>
        ''' Stored as the caller passes it. No code shown compares it with ClientSupplyQuantity.
        ''' </summary>
        Public WriteOnly Property ClientSupplyQuantityUsed As Double
            Set(value As Double)
                Me("ClientSupplyQuantityUsed") = value
            End Set
        End Property
        Public WriteOnly Property ClientSupplyReturnDate As Date
            Set(value As Date)
                Me("ClientSupplyReturnDate") = value
            End Set
        End Property
        Public WriteOnly Property ClientSupplySupplier As String
            Set(value As String)
                Me("ClientSupplySupplier") = value
            End Set
        End Property
    End Class

    Public Class aClientSupplyDataAdapter : Inherits TableAdapterBase(Of aClientSupplyDataTable)
        Public Function Fill(ds As DataSet, ClientSupplyID As Object) As Integer
            ' Query converts the key to the column's Integer type, so a String or Decimal key
            ' value is accepted.
            Return FillBy(ds, "ClientSupplyID", ClientSupplyID)
        End Function
    End Class

    Public Class aHydroHoursDataSet : Inherits TypedDataSet
        ''' <summary>
        ''' Registers aHydroHours in the DataSet.
        ''' </summary>
        Public ReadOnly aHydroHours As aHydroHoursDataTable = AddTable(New aHydroHoursDataTable())
    End Class

    Public Class aHydroHoursDataTable : Inherits TypedTable(Of aHydroHoursRow)
        Public Sub New()
            ' Seven columns: a date, a task, a Double quantity, two Integer IDs and HydroName,
            ' with HydroName in last position.
            MyBase.New("HydroHourID id, HydroHourDate dt, HydroHourTask s, HydroHourQuantity f, ChargeTypeID i, JobID i, HydroName s")
        End Sub
        Public Function AddaHydroHoursRow(HydroHourDate As Date, HydroHourTask As String, HydroHourQuantity As Double, ChargeTypeID As Integer, JobID As Integer, HydroName As String) As aHydroHoursRow
            ' HydroName is the sixth argument, matching its place after JobID in the list.
            Return AddRowOf(HydroHourDate, HydroHourTask, HydroHourQuantity, ChargeTypeID, JobID, HydroName)
        End Function
    End Class

    ''' <summary>
    ''' JobID is the one data column without a setter. ChargeTypeID has one.
    ''' </summary>
    Public Class aHydroHoursRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property ChargeTypeID As Integer
            Set(value As Integer)
                Me("ChargeTypeID") = value
            End Set
        End Property
        Public WriteOnly Property HydroHourDate As Date
            Set(value As Date)
                Me("HydroHourDate") = value
            End Set
        End Property
        Public WriteOnly Property HydroHourQuantity As Double
            Set(value As Double)
                Me("HydroHourQuantity") = value
            End Set
        End Property
        Public WriteOnly Property HydroHourTask As String
            Set(value As String)
                Me("HydroHourTask") = value
            End Set
        End Property
        Public WriteOnly Property HydroName As String
            Set(value As String)
                Me("HydroName") = value
            End Set
        End Property
    End Class

    Public Class aHydroHoursDataAdapter : Inherits TableAdapterBase(Of aHydroHoursDataTable)
        Public Function Fill(ds As DataSet, HydroHourID As Object) As Integer
            ' Fills one hydro hour row by HydroHourID.
            Return FillBy(ds, "HydroHourID", HydroHourID)
        End Function
    End Class

    Public Class aHydroSummaryDataSet : Inherits TypedDataSet
        ''' <summary>
        ''' The aHydroSummary table, created with the DataSet.
        ''' </summary>
        Public ReadOnly aHydroSummary As aHydroSummaryDataTable = AddTable(New aHydroSummaryDataTable())
    End Class

    Public Class aHydroSummaryDataTable : Inherits TypedTable(Of aHydroSummaryRow)
        Public Sub New()
            ' Nine columns. Every amount is Double (f) defaulting to 0.0.
            MyBase.New("HydroSummaryID id, JobID i, ChargeTypeID i, HydroSummaryCharge f, HydroSummaryQuantity f, HydroSummaryQuoteUnit f, HydroSummaryVariance f, HydroSummaryTotal f, HydroSummaryVarianceTotal f")
        End Sub
        Public Function AddaHydroSummaryRow(JobID As Integer, ChargeTypeID As Integer, HydroSummaryCharge As Double, HydroSummaryQuantity As Double, HydroSummaryQuoteUnit As Double, HydroSummaryVariance As Double, HydroSummaryTotal As Double, HydroSummaryVarianceTotal As Double) As aHydroSummaryRow
            ' JobID and ChargeTypeID come first, then the six amounts in column order.
            Return AddRowOf(JobID, ChargeTypeID, HydroSummaryCharge, HydroSummaryQuantity, HydroSummaryQuoteUnit, HydroSummaryVariance, HydroSummaryTotal, HydroSummaryVarianceTotal)
        End Function
    End Class

    ''' <summary>
    ''' JobID and ChargeTypeID have no setters, so only the six amounts can be set by property.
    ''' </summary>
    Public Class aHydroSummaryRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property HydroSummaryCharge As Double
            Set(value As Double)
                Me("HydroSummaryCharge") = value
            End Set
        End Property
        Public WriteOnly Property HydroSummaryQuantity As Double
            Set(value As Double)
                Me("HydroSummaryQuantity") = value
            End Set
        End Property
        Public WriteOnly Property HydroSummaryQuoteUnit As Double
            Set(value As Double)
                Me("HydroSummaryQuoteUnit") = value
            End Set
        End Property
        Public WriteOnly Property HydroSummaryTotal As Double
            Set(value As Double)
                ' The total is stored as written. Nothing shown here computes it from the charge
                ' and the quantity.
                Me("HydroSummaryTotal") = value
            End Set
        End Property
        Public WriteOnly Property HydroSummaryVariance As Double
            Set(value As Double)
                Me("HydroSummaryVariance") = value
            End Set
        End Property
        Public WriteOnly Property HydroSummaryVarianceTotal As Double
            Set(value As Double)
                Me("HydroSummaryVarianceTotal") = value
            End Set
        End Property
    End Class

    Public Class aHydroSummaryDataAdapter : Inherits TableAdapterBase(Of aHydroSummaryDataTable)
        Public Function Fill(ds As DataSet, HydroSummaryID As Object) As Integer
            ' The key is the only filter, bound as @p0.
            Return FillBy(ds, "HydroSummaryID", HydroSummaryID)
        End Function
    End Class

    Public Class aVariationMaterialsDataSet : Inherits TypedDataSet
        ''' <summary>
        ''' Holds the aVariationMaterials table.
        ''' </summary>
        Public ReadOnly aVariationMaterials As aVariationMaterialsDataTable = AddTable(New aVariationMaterialsDataTable())
    End Class

    Public Class aVariationMaterialsDataTable : Inherits TypedTable(Of aVariationMaterialsRow)
        Public Sub New()
            ' VaiationMaterialAmount is spelled as written here, and that exact name appears in
            ' the SELECT, INSERT and UPDATE text and as the @ parameter name, so the database
            ' column must carry the same name.
            MyBase.New("VariationMaterialID id, VariationMaterialPO s, VariationMaterialDate dt, VariationMaterialDD s, VariationMaterialSupplierID i, VariationMaterialPart s, VariationMaterialHeatNo s, VariationMaterialHeatCert s, VariationMaterialQuantity f, VaiationMaterialAmount f, VariationMaterialCostEx f, VariationMaterialCostInc f, JobID i")
        End Sub
        Public Function AddaVariationMaterialsRow(VariationMaterialPO As String, VariationMaterialDate As Date, VariationMaterialDD As String, VariationMaterialSupplierID As Integer, VariationMaterialPart As String, VariationMaterialHeatNo As String, VariationMaterialHeatCert As String, VariationMaterialQuantity As Double, VaiationMaterialAmount As Double, VariationMaterialCostEx As Double, VariationMaterialCostInc As Double, JobID As Integer) As aVariationMaterialsRow
            ' Twelve values after the identity, ending with JobID, plus
            ' VariationMaterialSupplierID as an Integer in fourth place.
            Return AddRowOf(VariationMaterialPO, VariationMaterialDate, VariationMaterialDD, VariationMaterialSupplierID, VariationMaterialPart, VariationMaterialHeatNo, VariationMaterialHeatCert, VariationMaterialQuantity, VaiationMaterialAmount, VariationMaterialCostEx, VariationMaterialCostInc, JobID)
        End Function
    End Class

    ''' <summary>
    ''' JobID is the only data column without a setter.
    ''' </summary>
    Public Class aVariationMaterialsRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        ''' <summary>
        ''' The setter writes the column under the same spelling used in the constructor list.
        ''' </summary>
        Public WriteOnly Property VaiationMaterialAmount As Double
            Set(value As Double)
                Me("VaiationMaterialAmount") = value
            End Set
        End Property
        Public WriteOnly Property VariationMaterialCostEx As Double
            Set(value As Double)
                Me("VariationMaterialCostEx") = value
            End Set
        End Property
        Public WriteOnly Property VariationMaterialCostInc As Double
            Set(value As Double)
                Me("VariationMaterialCostInc") = value
            End Set
        End Property
        Public WriteOnly Property VariationMaterialDD As String
            Set(value As String)
                Me("VariationMaterialDD") = value
            End Set
        End Property
        Public WriteOnly Property VariationMaterialDate As Date
            Set(value As Date)
                Me("VariationMaterialDate") = value
            End Set
        End Property
        Public WriteOnly Property VariationMaterialHeatCert As String
            Set(value As String)
                Me("VariationMaterialHeatCert") = value
            End Set
        End Property
        Public WriteOnly Property VariationMaterialHeatNo As String
            Set(value As String)
                Me("VariationMaterialHeatNo") = value
            End Set
        End Property
        Public WriteOnly Property VariationMaterialPO As String
            Set(value As String)
                Me("VariationMaterialPO") = value
            End Set
        End Property
        Public WriteOnly Property VariationMaterialPart As String
            Set(value As String)
                Me("VariationMaterialPart") = value
            End Set
        End Property
        Public WriteOnly Property VariationMaterialQuantity As Double
            Set(value As Double)
                Me("VariationMaterialQuantity") = value
            End Set
        End Property
        Public WriteOnly Property VariationMaterialSupplierID As Integer
            Set(value As Integer)
                Me("VariationMaterialSupplierID") = value
            End Set
        End Property
    End Class

    Public Class aVariationMaterialsDataAdapter : Inherits TableAdapterBase(Of aVariationMaterialsDataTable)
        Public Function Fill(ds As DataSet, VariationMaterialID As Object) As Integer
            ' Selects all thirteen columns by their listed names.
            Return FillBy(ds, "VariationMaterialID", VariationMaterialID)
        End Function
    End Class

    Public Class aWorkHoursDataSet : Inherits TypedDataSet
        ''' <summary>
        ''' The DataSet that carries aWorkHours.
        ''' </summary>
        Public ReadOnly aWorkHours As aWorkHoursDataTable = AddTable(New aWorkHoursDataTable())
    End Class

    Public Class aWorkHoursDataTable : Inherits TypedTable(Of aWorkHoursRow)
        Public Sub New()
            ' Same shape as aHydroHours, with WorkHourName in last position.
            MyBase.New("WorkHourID id, WorkHourDate dt, WorkHourTask s, WorkHourQuantity f, ChargeTypeID i, JobID i, WorkHourName s")
        End Sub
        Public Function AddaWorkHoursRow(WorkHourDate As Date, WorkHourTask As String, WorkHourQuantity As Double, ChargeTypeID As Integer, JobID As Integer, WorkHourName As String) As aWorkHoursRow
            ' The quantity is Double, so fractional hours such as 7.5 are kept as given.
            Return AddRowOf(WorkHourDate, WorkHourTask, WorkHourQuantity, ChargeTypeID, JobID, WorkHourName)
        End Function
    End Class

    ''' <summary>
    ''' As in aHydroHours, JobID is the one data column without a setter.
    ''' </summary>
    Public Class aWorkHoursRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property ChargeTypeID As Integer
            Set(value As Integer)
                Me("ChargeTypeID") = value
            End Set
        End Property
        Public WriteOnly Property WorkHourDate As Date
            Set(value As Date)
                Me("WorkHourDate") = value
            End Set
        End Property
        Public WriteOnly Property WorkHourName As String
            Set(value As String)
                Me("WorkHourName") = value
            End Set
        End Property
        Public WriteOnly Property WorkHourQuantity As Double
            Set(value As Double)
                Me("WorkHourQuantity") = value
            End Set
        End Property
        Public WriteOnly Property WorkHourTask As String
            Set(value As String)
                Me("WorkHourTask") = value
            End Set
        End Property
    End Class

    Public Class aWorkHoursDataAdapter : Inherits TableAdapterBase(Of aWorkHoursDataTable)
        Public Function Fill(ds As DataSet, WorkHourID As Object) As Integer
            ' A plain key match on WorkHourID.
            Return FillBy(ds, "WorkHourID", WorkHourID)
        End Function
    End Class

    Public Class aWorkSummaryDataSet : Inherits TypedDataSet
        ''' <summary>
        ''' Holds aWorkSummary.
        ''' </summary>
        Public ReadOnly aWorkSummary As aWorkSummaryDataTable = AddTable(New aWorkSummaryDataTable())
    End Class

    Public Class aWorkSummaryDataTable : Inherits TypedTable(Of aWorkSummaryRow)
        Public Sub New()
            ' The amounts are Decimal (dec) defaulting to 0D, unlike aHydroSummary, whose amounts
            ' are Double, so they are sent as Decimal parameters.
            MyBase.New("WorkSummaryID id, JobID i, ChargeTypeID i, WorkSummaryCharge dec, WorkSummaryQuantity dec, WorkSummaryQuotedUnit dec, WorkSummaryVariance dec, WorkSummaryTotal dec, WorkSummaryVarianceTotal dec")
        End Sub
        Public Function AddaWorkSummaryRow(JobID As Integer, ChargeTypeID As Integer, WorkSummaryCharge As Decimal, WorkSummaryQuantity As Decimal, WorkSummaryQuotedUnit As Decimal, WorkSummaryVariance As Decimal, WorkSummaryTotal As Decimal, WorkSummaryVarianceTotal As Decimal) As aWorkSummaryRow
            ' Takes Decimal arguments, so a caller holding Doubles has to convert them.
            Return AddRowOf(JobID, ChargeTypeID, WorkSummaryCharge, WorkSummaryQuantity, WorkSummaryQuotedUnit, WorkSummaryVariance, WorkSummaryTotal, WorkSummaryVarianceTotal)
        End Function
    End Class

    ''' <summary>
    ''' JobID and ChargeTypeID have no setters.
    ''' </summary>
    Public Class aWorkSummaryRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property WorkSummaryCharge As Decimal
            Set(value As Decimal)
                Me("WorkSummaryCharge") = value
            End Set
        End Property
        Public WriteOnly Property WorkSummaryQuantity As Decimal
            Set(value As Decimal)
                Me("WorkSummaryQuantity") = value
            End Set
        End Property
        Public WriteOnly Property WorkSummaryQuotedUnit As Decimal
            Set(value As Decimal)
                Me("WorkSummaryQuotedUnit") = value
            End Set
        End Property
        Public WriteOnly Property WorkSummaryTotal As Decimal
            Set(value As Decimal)
                Me("WorkSummaryTotal") = value
            End Set
        End Property
        Public WriteOnly Property WorkSummaryVariance As Decimal
            Set(value As Decimal)
                Me("WorkSummaryVariance") = value
            End Set
        End Property
        Public WriteOnly Property WorkSummaryVarianceTotal As Decimal
            Set(value As Decimal)
                Me("WorkSummaryVarianceTotal") = value
            End Set
        End Property
    End Class

    Public Class aWorkSummaryDataAdapter : Inherits TableAdapterBase(Of aWorkSummaryDataTable)
        Public Function Fill(ds As DataSet, WorkSummaryID As Object) As Integer
            ' The key is converted to Integer before it is bound.
            Return FillBy(ds, "WorkSummaryID", WorkSummaryID)
        End Function
    End Class

    Public Class aVariationsDataSet : Inherits TypedDataSet
        ''' <summary>
        ''' The aVariations table, created with the DataSet.
        ''' </summary>
        Public ReadOnly aVariations As aVariationsDataTable = AddTable(New aVariationsDataTable())
    End Class

    Public Class aVariationsDataTable : Inherits TypedTable(Of aVariationsRow)
        Public Sub New()
            ' VariationNumber is an Integer data column, not the key, so Update never matches on
            ' it. VariationQuantity is Decimal.
            MyBase.New("VariationID id, VariationNumber i, VariationDate dt, VariationDescription s, VariationQuantity dec, ChargeTypeID i, JobID i, VariationName s")
        End Sub
        Public Function AddaVariationsRow(VariationNumber As Integer, VariationDate As Date, VariationDescription As String, VariationQuantity As Decimal, ChargeTypeID As Integer, JobID As Integer, VariationName As String) As aVariationsRow
            ' VariationDate is always written, as a Date value.
            Return AddRowOf(VariationNumber, VariationDate, VariationDescription, VariationQuantity, ChargeTypeID, JobID, VariationName)
        End Function
    End Class

    ''' <summary>
    ''' Only ChargeTypeID, VariationDescription, VariationName and VariationQuantity have setters.
    ''' VariationNumber, VariationDate and JobID do not.
    ''' </summary>
    Public Class aVariationsRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property ChargeTypeID As Integer
            Set(value As Integer)
                Me("ChargeTypeID") = value
            End Set
        End Property
        Public WriteOnly Property VariationDescription As String
            Set(value As String)
                Me("VariationDescription") = value
            End Set
        End Property
        Public WriteOnly Property VariationName As String
            Set(value As String)
                Me("VariationName") = value
            End Set
        End Property
        Public WriteOnly Property VariationQuantity As Decimal
            Set(value As Decimal)
                Me("VariationQuantity") = value
            End Set
        End Property
    End Class

    Public Class aVariationsDataAdapter : Inherits TableAdapterBase(Of aVariationsDataTable)
        Public Function Fill(ds As DataSet, VariationID As Object) As Integer
            ' Filters by the key VariationID, not by VariationNumber.
            Return FillBy(ds, "VariationID", VariationID)
        End Function
    End Class

    Public Class aVariationsSummaryDataSet : Inherits TypedDataSet
        ''' <summary>
        ''' Holds aVariationsSummary.
        ''' </summary>
        Public ReadOnly aVariationsSummary As aVariationsSummaryDataTable = AddTable(New aVariationsSummaryDataTable())
    End Class

    Public Class aVariationsSummaryDataTable : Inherits TypedTable(Of aVariationsSummaryRow)
        Public Sub New()
            ' Ten columns. VariationSummaryNumber comes last, an Integer placed after the six
            ' Decimal amounts.
            MyBase.New("VariationSummaryID id, JobID i, ChargeTypeID i, VariationSummaryCharge dec, VariationSummaryQuantity dec, VariationSummaryQuoted dec, VariationSummaryVariance dec, VariationSummaryTotal dec, VariationSummaryVarianceTotal dec, VariationSummaryNumber i")
        End Sub
        Public Function AddaVariationsSummaryRow(JobID As Integer, ChargeTypeID As Integer, VariationSummaryCharge As Decimal, VariationSummaryQuantity As Decimal, VariationSummaryQuoted As Decimal, VariationSummaryVariance As Decimal, VariationSummaryTotal As Decimal, VariationSummaryVarianceTotal As Decimal, VariationSummaryNumber As Integer) As aVariationsSummaryRow
            ' Nine arguments, with VariationSummaryNumber last to match its column.
            Return AddRowOf(JobID, ChargeTypeID, VariationSummaryCharge, VariationSummaryQuantity, VariationSummaryQuoted, VariationSummaryVariance, VariationSummaryTotal, VariationSummaryVarianceTotal, VariationSummaryNumber)
        End Function
    End Class

    ''' <summary>
    ''' JobID, ChargeTypeID and VariationSummaryNumber have no setters.
    ''' </summary>
    Public Class aVariationsSummaryRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property VariationSummaryCharge As Decimal
            Set(value As Decimal)
                Me("VariationSummaryCharge") = value
            End Set
        End Property
        Public WriteOnly Property VariationSummaryQuantity As Decimal
            Set(value As Decimal)
                Me("VariationSummaryQuantity") = value
            End Set
        End Property
        Public WriteOnly Property VariationSummaryQuoted As Decimal
            Set(value As Decimal)
                Me("VariationSummaryQuoted") = value
            End Set
        End Property
        Public WriteOnly Property VariationSummaryTotal As Decimal
            Set(value As Decimal)
                Me("VariationSummaryTotal") = value
            End Set
        End Property
        Public WriteOnly Property VariationSummaryVariance As Decimal
            Set(value As Decimal)
                Me("VariationSummaryVariance") = value
            End Set
        End Property
        Public WriteOnly Property VariationSummaryVarianceTotal As Decimal
            Set(value As Decimal)
                Me("VariationSummaryVarianceTotal") = value
            End Set
        End Property
    End Class

    Public Class aVariationsSummaryDataAdapter : Inherits TableAdapterBase(Of aVariationsSummaryDataTable)
        Public Function Fill(ds As DataSet, VariationSummaryID As Object) As Integer
            ' The key alone selects the row.
            Return FillBy(ds, "VariationSummaryID", VariationSummaryID)
        End Function
    End Class

    Public Class aQuoteSectionsDataSet : Inherits TypedDataSet
        ''' <summary>
        ''' Holds aQuoteSections.
        ''' </summary>
        Public ReadOnly aQuoteSections As aQuoteSectionsDataTable = AddTable(New aQuoteSectionsDataTable())
    End Class

    Public Class aQuoteSectionsDataTable : Inherits TypedTable(Of aQuoteSectionsRow)
        Public Sub New()
            ' Both data columns are Strings defaulting to "". QuoteSectionCode is not the key.
            MyBase.New("QuoteSectionID id, QuoteSectionDescription s, QuoteSectionCode s")
        End Sub
        Public Function AddaQuoteSectionsRow(QuoteSectionDescription As String, QuoteSectionCode As String) As aQuoteSectionsRow
            ' Description comes first, then code, matching the column order.
            Return AddRowOf(QuoteSectionDescription, QuoteSectionCode)
        End Function
    End Class

    Public Class aQuoteSectionsRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property QuoteSectionCode As String
            Set(value As String)
                ' A changed code is written back by the row's Original QuoteSectionID.
                Me("QuoteSectionCode") = value
            End Set
        End Property
        Public WriteOnly Property QuoteSectionDescription As String
            Set(value As String)
                Me("QuoteSectionDescription") = value
            End Set
        End Property
    End Class

    Public Class aQuoteSectionsDataAdapter : Inherits TableAdapterBase(Of aQuoteSectionsDataTable)
        Public Function Fill(ds As DataSet, QuoteSectionID As Object) As Integer
            ' Fill by QuoteSectionID.
            Return FillBy(ds, "QuoteSectionID", QuoteSectionID)
        End Function
    End Class

    Public Class aQuotesDataSet : Inherits TypedDataSet
        ''' <summary>
        ''' Holds aQuotes.
        ''' </summary>
        Public ReadOnly aQuotes As aQuotesDataTable = AddTable(New aQuotesDataTable())
    End Class

    Public Class aQuotesDataTable : Inherits TypedTable(Of aQuotesRow)
        Public Sub New()
            ' Fifteen columns. All amounts, including QuoteGroup and QuoteOrder, are Decimal, and
            ' QuoteTotal, in last position, gets no argument in AddaQuotesRow.
            MyBase.New("QuoteID id, QuoteDescription s, QuoteOperation s, QuoteRate dec, QuoteUnit dec, QuoteExt dec, QuoteExtValue dec, QuoteSubbie dec, QuoteERW dec, QuoteLabour dec, QuoteGroup dec, QuoteOrder dec, QuoteSectionID i, JobSectionID i, QuoteTotal dec")
        End Sub
        Public Function AddaQuotesRow(QuoteDescription As String, QuoteOperation As String, QuoteRate As Decimal, QuoteUnit As Decimal, QuoteExt As Decimal, QuoteExtValue As Decimal, QuoteSubbie As Decimal, QuoteERW As Decimal, QuoteLabour As Decimal, QuoteGroup As Decimal, QuoteOrder As Decimal, QuoteSectionID As Integer, JobSectionID As Integer) As aQuotesRow
            ' The thirteen values fill columns 1 to 13. QuoteTotal keeps 0D, and Update's INSERT
            ' still sends it, so a new row is stored with QuoteTotal 0 unless the indexer sets it
            ' first.
            Return AddRowOf(QuoteDescription, QuoteOperation, QuoteRate, QuoteUnit, QuoteExt, QuoteExtValue, QuoteSubbie, QuoteERW, QuoteLabour, QuoteGroup, QuoteOrder, QuoteSectionID, JobSectionID)
        End Function
    End Class

    ''' <summary>
    ''' This row type has no properties, so every column is read and written through the DataRow
    ''' indexer.
    ''' </summary>
    Public Class aQuotesRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

    ''' <summary>
    ''' This adapter has no public Fill. It offers only the inherited Update, and FillBy can be
    ''' reached only from a subclass.
    ''' </summary>
    Public Class aQuotesDataAdapter : Inherits TableAdapterBase(Of aQuotesDataTable)
    End Class

    Public Class aQuoteMaterialsDataSet : Inherits TypedDataSet
        ''' <summary>
        ''' Holds aQuoteMaterials.
        ''' </summary>
        Public ReadOnly aQuoteMaterials As aQuoteMaterialsDataTable = AddTable(New aQuoteMaterialsDataTable())
    End Class

    Public Class aQuoteMaterialsDataTable : Inherits TypedTable(Of aQuoteMaterialsRow)
        Public Sub New()
            ' Eleven columns. The quantities and costs are Double, QuoteMaterialIsSelected
            ' defaults to False, and JobSectionID comes last.
            MyBase.New("QuoteMaterialID id, PartID i, QuoteMaterialUnit f, QuoteMaterialUnitCost f, QuoteMaterialTotalCost f, QuoteMaterialSqm f, QuoteMaterialTotalSqm f, QuoteMaterialIsSelected b, QuoteMaterialNotes s, QuoteMaterialMarkup f, JobSectionID i")
        End Sub
        Public Function AddaQuoteMaterialsRow(PartID As Integer, QuoteMaterialUnit As Double, QuoteMaterialUnitCost As Double, QuoteMaterialTotalCost As Double, QuoteMaterialSqm As Double, QuoteMaterialTotalSqm As Double, QuoteMaterialIsSelected As Boolean, QuoteMaterialNotes As String, QuoteMaterialMarkup As Double, JobSectionID As Integer) As aQuoteMaterialsRow
            ' Ten arguments after the identity. QuoteMaterialIsSelected and JobSectionID are
            ' written here even though no setter exists for them.
            Return AddRowOf(PartID, QuoteMaterialUnit, QuoteMaterialUnitCost, QuoteMaterialTotalCost, QuoteMaterialSqm, QuoteMaterialTotalSqm, QuoteMaterialIsSelected, QuoteMaterialNotes, QuoteMaterialMarkup, JobSectionID)
        End Function
    End Class

    ''' <summary>
    ''' QuoteMaterialIsSelected and JobSectionID have no setters.
    ''' </summary>
    Public Class aQuoteMaterialsRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property PartID As Integer
            Set(value As Integer)
                Me("PartID") = value
            End Set
        End Property
        Public WriteOnly Property QuoteMaterialMarkup As Double
            Set(value As Double)
                Me("QuoteMaterialMarkup") = value
            End Set
        End Property
        Public WriteOnly Property QuoteMaterialNotes As String
            Set(value As String)
                Me("QuoteMaterialNotes") = value
            End Set
        End Property
        Public WriteOnly Property QuoteMaterialSqm As Double
            Set(value As Double)
                Me("QuoteMaterialSqm") = value
            End Set
        End Property
        Public WriteOnly Property QuoteMaterialTotalCost As Double
            Set(value As Double)
                ' Stored as given. Nothing shown here multiplies units by unit cost.
                Me("QuoteMaterialTotalCost") = value
            End Set
        End Property
        Public WriteOnly Property QuoteMaterialTotalSqm As Double
            Set(value As Double)
                Me("QuoteMaterialTotalSqm") = value
            End Set
        End Property
        Public WriteOnly Property QuoteMaterialUnit As Double
            Set(value As Double)
                Me("QuoteMaterialUnit") = value
            End Set
        End Property
        Public WriteOnly Property QuoteMaterialUnitCost As Double
            Set(value As Double)
                Me("QuoteMaterialUnitCost") = value
            End Set
        End Property
    End Class

    Public Class aQuoteMaterialsDataAdapter : Inherits TableAdapterBase(Of aQuoteMaterialsDataTable)
        Public Function Fill(ds As DataSet, QuoteMaterialID As Object) As Integer
            ' Fill by QuoteMaterialID.
            Return FillBy(ds, "QuoteMaterialID", QuoteMaterialID)
        End Function
    End Class

End Namespace
