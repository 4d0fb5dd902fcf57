' Typed DataSets and DataAdapters over the application tables (a*, part 2).
' Column 0 is the key; AddXxxRow takes every column after an identity key, in order (aQuotes: not QuoteTotal).
' Update INSERTs Added rows, UPDATEs Modified rows by key, DELETEs Deleted rows.

Namespace ValtatiaGeneric

    ''' <summary>
    ''' Wraps a single quote-template table. Each DataSet class in this file follows the same
    ''' pattern: one ReadOnly field holding one typed table.
    ''' </summary>
    Public Class aQuoteTemplatesDataSet : Inherits TypedDataSet
        ''' <summary>
        ''' The table is built in the field initializer, which VB runs after the TypedDataSet base
        ''' constructor. Being ReadOnly, the field can't be pointed at another table later, so
        ''' callers can keep a reference to it safely across fills.
        ''' </summary>
        Public ReadOnly aQuoteTemplates As aQuoteTemplatesDataTable = AddTable(New aQuoteTemplatesDataTable())
    End Class

    ''' <summary>
    ''' The column spec below has only the key, so there is no AddaQuoteTemplatesRow and the row
    ''' class has no setters. A new field must be added to the spec string before any add method or
    ''' setter could refer to it.
    ''' </summary>
    Public Class aQuoteTemplatesDataTable : Inherits TypedTable(Of aQuoteTemplatesRow)
        Public Sub New()
            ' The spec is a comma-separated list of "name type" pairs, with the key first and
            ' marked id. The tag on each later pair matches the typed parameter that the add
            ' method passes for it; in the tables below, f goes with Double, i with Integer, s
            ' with String, dt with Date and b with Boolean.
            MyBase.New("QuoteTemplateID id")
        End Sub
    End Class

    ''' <summary>
    ''' Rows come from the table, not from callers. DataRowBuilder can only be created inside
    ''' System.Data, and the Friend constructor keeps other assemblies from calling it.
    ''' </summary>
    Public Class aQuoteTemplatesRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

    ''' <summary>
    ''' The generic argument ties the adapter to aQuoteTemplatesDataTable, so FillBy and Update work
    ''' on that table's columns and key.
    ''' </summary>
    Public Class aQuoteTemplatesDataAdapter : Inherits TableAdapterBase(Of aQuoteTemplatesDataTable)
        ''' <summary>
        ''' The key is typed Object, so any boxed value compiles. A mismatch with the key column's
        ''' type surfaces only when FillBy runs, not at the call site.
        ''' </summary>
        Public Function Fill(ds As DataSet, QuoteTemplateID As Object) As Integer
            ' The literal must spell the key column exactly as the spec in
            ' aQuoteTemplatesDataTable does. Renaming the key means changing both strings, because
            ' nothing links them at compile time.
            Return FillBy(ds, "QuoteTemplateID", QuoteTemplateID)
        End Function
    End Class

    ''' <summary>
    ''' Holds the quote-summary table, one row of cost figures per entry.
    ''' </summary>
    Public Class aQuoteSummaryDataSet : Inherits TypedDataSet
        ''' <summary>
        ''' Same initializer pattern as the other DataSets: the ReadOnly field is fixed to the table
        ''' created here.
        ''' </summary>
        Public ReadOnly aQuoteSummary As aQuoteSummaryDataTable = AddTable(New aQuoteSummaryDataTable())
    End Class

    ''' <summary>
    ''' The spec and the add method below must stay in step. A column added to the string also needs
    ''' a parameter in the matching position, or later values shift by one.
    ''' </summary>
    Public Class aQuoteSummaryDataTable : Inherits TypedTable(Of aQuoteSummaryRow)
        Public Sub New()
            ' Thirteen columns follow the key: twelve f (Double) cost figures and then
            ' JobSectionID as an i (Integer). JobSectionID shares its name with the key column of
            ' aJobSectionsDataTable further down; this file declares no relation between them.
            MyBase.New("QuoteSummaryID id, QuoteSummaryAdministration f, QuoteSummaryQualification f, QuoteSummaryFacility f, QuoteSummaryEquipment f, QuoteSummaryShopFabrication f, QuoteSummarySiteFabrication f, QuoteSummaryDemobilisation f, QuoteSummaryMaterial f, QuoteSummaryAdmin f, QuoteSummaryProfit f, QuoteSummaryContingency f, QuoteSummaryInsurance f, JobSectionID i")
        End Sub
        ''' <summary>
        ''' All twelve Double parameters are interchangeable to the compiler. Passing
        ''' QuoteSummaryAdmin where QuoteSummaryAdministration belongs still builds, but stores the
        ''' value in column 1 instead of column 9.
        ''' </summary>
        Public Function AddaQuoteSummaryRow(QuoteSummaryAdministration As Double, QuoteSummaryQualification As Double, QuoteSummaryFacility As Double, QuoteSummaryEquipment As Double, QuoteSummaryShopFabrication As Double, QuoteSummarySiteFabrication As Double, QuoteSummaryDemobilisation As Double, QuoteSummaryMaterial As Double, QuoteSummaryAdmin As Double, QuoteSummaryProfit As Double, QuoteSummaryContingency As Double, QuoteSummaryInsurance As Double, JobSectionID As Integer) As aQuoteSummaryRow
            ' The key is not passed. Value 1 lands in column 1 (QuoteSummaryAdministration), value
            ' 12 in column 12 (QuoteSummaryInsurance) and value 13 in column 13 (JobSectionID).
            Return AddRowOf(QuoteSummaryAdministration, QuoteSummaryQualification, QuoteSummaryFacility, QuoteSummaryEquipment, QuoteSummaryShopFabrication, QuoteSummarySiteFabrication, QuoteSummaryDemobilisation, QuoteSummaryMaterial, QuoteSummaryAdmin, QuoteSummaryProfit, QuoteSummaryContingency, QuoteSummaryInsurance, JobSectionID)
        End Function
    End Class

    ''' <summary>
    ''' Has setters for all twelve Double columns but none for the key or JobSectionID. Those two
    ''' are written only through AddaQuoteSummaryRow or the DataRow indexer.
    ''' </summary>
    Public Class aQuoteSummaryRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        ''' <summary>
        ''' The setters are in alphabetical order, not column order. QuoteSummaryAdmin here is
        ''' column 9, a different column from QuoteSummaryAdministration below, which is column 1.
        ''' </summary>
        Public WriteOnly Property QuoteSummaryAdmin As Double
            Set(value As Double)
                ' Me(name) is the DataRow string indexer, so the name is looked up at run time and
                ' a misspelling throws ArgumentException. Writing to an Unchanged row moves it to
                ' Modified, which is what makes Update send an UPDATE for it.
                Me("QuoteSummaryAdmin") = value
            End Set
        End Property
        Public WriteOnly Property QuoteSummaryAdministration As Double
            Set(value As Double)
                ' Column 1, the first value AddaQuoteSummaryRow passes. Don't confuse it with
                ' QuoteSummaryAdmin above.
                Me("QuoteSummaryAdministration") = value
            End Set
        End Property
        Public WriteOnly Property QuoteSummaryContingency As Double
            Set(value As Double)
                ' Column 11. Like every setter here, it writes straight into the row's current
                ' value with no range check, so negative or zero amounts are stored as given.
                Me("QuoteSummaryContingency") = value
            End Set
        End Property
        Public WriteOnly Property QuoteSummaryDemobilisation As Double
            Set(value As Double)
                Me("QuoteSummaryDemobilisation") = value
            End Set
        End Property
        Public WriteOnly Property QuoteSummaryEquipment As Double
            Set(value As Double)
                Me("QuoteSummaryEquipment") = value
            End Set
        End Property
        Public WriteOnly Property QuoteSummaryFacility As Double
            Set(value As Double)
                Me("QuoteSummaryFacility") = value
            End Set
        End Property
        Public WriteOnly Property QuoteSummaryInsurance As Double
            Set(value As Double)
                Me("QuoteSummaryInsurance") = value
            End Set
        End Property
        Public WriteOnly Property QuoteSummaryMaterial As Double
            Set(value As Double)
                Me("QuoteSummaryMaterial") = value
            End Set
        End Property
        ''' <summary>
        ''' Column 10. Because the setter only writes this column, any total the program derives
        ''' from these figures has to be recalculated by the caller after a change.
        ''' </summary>
        Public WriteOnly Property QuoteSummaryProfit As Double
            Set(value As Double)
                Me("QuoteSummaryProfit") = value
            End Set
        End Property
        Public WriteOnly Property QuoteSummaryQualification As Double
            Set(value As Double)
                Me("QuoteSummaryQualification") = value
            End Set
        End Property
        Public WriteOnly Property QuoteSummaryShopFabrication As Double
            Set(value As Double)
                Me("QuoteSummaryShopFabrication") = value
            End Set
        End Property
        Public WriteOnly Property QuoteSummarySiteFabrication As Double
            Set(value As Double)
                Me("QuoteSummarySiteFabrication") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Loads quote summaries by their key column.
    ''' </summary>
    Public Class aQuoteSummaryDataAdapter : Inherits TableAdapterBase(Of aQuoteSummaryDataTable)
        ''' <summary>
        ''' Passes the key name and value on to FillBy and returns FillBy's result unchanged.
        ''' </summary>
        Public Function Fill(ds As DataSet, QuoteSummaryID As Object) As Integer
            Return FillBy(ds, "QuoteSummaryID", QuoteSummaryID)
        End Function
    End Class

    ''' <summary>
    ''' Holds the spool table.
    ''' </summary>
    Public Class aSpoolsDataSet : Inherits TypedDataSet
        ''' <summary>
        ''' The ReadOnly field is the only route this class gives to its table.
        ''' </summary>
        Public ReadOnly aSpools As aSpoolsDataTable = AddTable(New aSpoolsDataTable())
    End Class

    ''' <summary>
    ''' Spools carry two Date columns and three Boolean-plus-string pairs: hydro, surface and PWHT.
    ''' </summary>
    Public Class aSpoolsDataTable : Inherits TypedTable(Of aSpoolsRow)
        Public Sub New()
            ' Seventeen columns, key first. SpoolDate and SpoolCompletedDate are both dt columns,
            ' and JobID is the last column.
            MyBase.New("SpoolID id, SpoolNumber s, SpoolDate dt, SpoolNote s, SpoolStatusID i, SpoolRevision s, SpoolDrawing s, SpoolIsHydroRequired b, SpoolHydroType s, SpoolIsSurfaceRequired b, SpoolSurfaceType s, SpoolIsPWHTRequired b, SpoolPWHTType s, SpoolCompletedDate dt, SpoolHasHistory b, SpoolIsVisualCheck b, JobID i")
        End Sub
        ''' <summary>
        ''' Date is a value type in VB, so SpoolCompletedDate can't be left out or passed as a null.
        ''' Passing Nothing yields #1/1/0001#, and that value is stored as the completion date.
        ''' </summary>
        Public Function AddaSpoolsRow(SpoolNumber As String, SpoolDate As Date, SpoolNote As String, SpoolStatusID As Integer, SpoolRevision As String, SpoolDrawing As String, SpoolIsHydroRequired As Boolean, SpoolHydroType As String, SpoolIsSurfaceRequired As Boolean, SpoolSurfaceType As String, SpoolIsPWHTRequired As Boolean, SpoolPWHTType As String, SpoolCompletedDate As Date, SpoolHasHistory As Boolean, SpoolIsVisualCheck As Boolean, JobID As Integer) As aSpoolsRow
            ' Sixteen values, filling columns 1 (SpoolNumber) through 16 (JobID) in the same order
            ' as the spec.
            Return AddRowOf(SpoolNumber, SpoolDate, SpoolNote, SpoolStatusID, SpoolRevision, SpoolDrawing, SpoolIsHydroRequired, SpoolHydroType, SpoolIsSurfaceRequired, SpoolSurfaceType, SpoolIsPWHTRequired, SpoolPWHTType, SpoolCompletedDate, SpoolHasHistory, SpoolIsVisualCheck, JobID)
        End Function
    End Class

    ''' <summary>
    ''' Has setters for fourteen of the sixteen non-key columns. SpoolDate and JobID have none, so
    ''' after creation they change only through the indexer.
    ''' </summary>
    Public Class aSpoolsRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        ''' <summary>
        ''' The same Date rule as in AddaSpoolsRow applies: assigning Nothing stores #1/1/0001#, not
        ''' an empty value.
        ''' </summary>
        Public WriteOnly Property SpoolCompletedDate As Date
            Set(value As Date)
                Me("SpoolCompletedDate") = value
            End Set
        End Property
        Public WriteOnly Property SpoolDrawing As String
            Set(value As String)
                Me("SpoolDrawing") = value
            End Set
        End Property
        ''' <summary>
        ''' Every setter marks the row Modified, so Update writes the row back even if the value
        ''' assigned equals the old one.
        ''' </summary>
        Public WriteOnly Property SpoolHasHistory As Boolean
            Set(value As Boolean)
                Me("SpoolHasHistory") = value
            End Set
        End Property
        ''' <summary>
        ''' Column 8 holds the hydro type text. The matching flag, SpoolIsHydroRequired, is column
        ''' 7, and neither setter touches the other column.
        ''' </summary>
        Public WriteOnly Property SpoolHydroType As String
            Set(value As String)
                Me("SpoolHydroType") = value
            End Set
        End Property
        ''' <summary>
        ''' This flag and SpoolHydroType are independent columns, so clearing the flag leaves any
        ''' stored hydro type in place.
        ''' </summary>
        Public WriteOnly Property SpoolIsHydroRequired As Boolean
            Set(value As Boolean)
                Me("SpoolIsHydroRequired") = value
            End Set
        End Property
        ''' <summary>
        ''' Paired with SpoolPWHTType (column 12). As with the hydro pair, the two are set
        ''' separately.
        ''' </summary>
        Public WriteOnly Property SpoolIsPWHTRequired As Boolean
            Set(value As Boolean)
                Me("SpoolIsPWHTRequired") = value
            End Set
        End Property
        ''' <summary>
        ''' Paired with SpoolSurfaceType (column 10). As with the hydro pair, the two are set
        ''' separately.
        ''' </summary>
        Public WriteOnly Property SpoolIsSurfaceRequired As Boolean
            Set(value As Boolean)
                Me("SpoolIsSurfaceRequired") = value
            End Set
        End Property
        Public WriteOnly Property SpoolIsVisualCheck As Boolean
            Set(value As Boolean)
                Me("SpoolIsVisualCheck") = value
            End Set
        End Property
        Public WriteOnly Property SpoolNote As String
            Set(value As String)
                Me("SpoolNote") = value
            End Set
        End Property
        Public WriteOnly Property SpoolNumber As String
            Set(value As String)
                Me("SpoolNumber") = value
            End Set
        End Property
        Public WriteOnly Property SpoolPWHTType As String
            Set(value As String)
                Me("SpoolPWHTType") = value
            End Set
        End Property
        Public WriteOnly Property SpoolRevision As String
            Set(value As String)
                Me("SpoolRevision") = value
            End Set
        End Property
        ''' <summary>
        ''' An i column that takes an Integer. The setter doesn't check the value against any status
        ''' list.
        ''' </summary>
        Public WriteOnly Property SpoolStatusID As Integer
            Set(value As Integer)
                Me("SpoolStatusID") = value
            End Set
        End Property
        Public WriteOnly Property SpoolSurfaceType As String
            Set(value As String)
                Me("SpoolSurfaceType") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Loads spools by their key column.
    ''' </summary>
    Public Class aSpoolsDataAdapter : Inherits TableAdapterBase(Of aSpoolsDataTable)
        Public Function Fill(ds As DataSet, SpoolID As Object) As Integer
            ' The literal matches the first pair in the aSpoolsDataTable spec.
            Return FillBy(ds, "SpoolID", SpoolID)
        End Function
    End Class

    ''' <summary>
    ''' Holds job parts, the parts assigned to a job along with their traceability and order links.
    ''' </summary>
    Public Class aJobPartsDataSet : Inherits TypedDataSet
        Public ReadOnly aJobParts As aJobPartsDataTable = AddTable(New aJobPartsDataTable())
    End Class

    ''' <summary>
    ''' The table has twenty-three columns, the widest after welds, traceability and NDT requests.
    ''' </summary>
    Public Class aJobPartsDataTable : Inherits TypedTable(Of aJobPartsRow)
        Public Sub New()
            ' PartID and JobID come right after the key. Five Integer weld columns sit in a block,
            ' and JobPartLength is the only f (Double) column. The heat, certificate, batch and
            ' dispatch fields are all s.
            MyBase.New("JobPartID id, PartID i, JobID i, JobPartHeatNumber s, JobPartHeatCertificate s, JobPartCertificateIndex s, JobPartBatchNumber s, JobPartIsReceived b, JobPartIsCancelled b, JobPartDispatchNumber s, JobPartIsStore b, JobPartWeld1 i, JobPartWeld2 i, JobPartWeld3 i, JobPartWeld4 i, JobPartWeld5 i, JobPartIsOrdered b, JobPartIsInvoiced b, JobPartLength f, JobPartIsClientSupplied b, JobPartSpoolID i, JobPartOrderID i, JobPartInvoiceID i")
        End Sub
        ''' <summary>
        ''' JobPartWeld1 to JobPartWeld5 are five Integer parameters in a row, columns 11 to 15, so
        ''' swapping two of them compiles and silently reorders the stored values.
        ''' </summary>
        Public Function AddaJobPartsRow(PartID As Integer, JobID As Integer, JobPartHeatNumber As String, JobPartHeatCertificate As String, JobPartCertificateIndex As String, JobPartBatchNumber As String, JobPartIsReceived As Boolean, JobPartIsCancelled As Boolean, JobPartDispatchNumber As String, JobPartIsStore As Boolean, JobPartWeld1 As Integer, JobPartWeld2 As Integer, JobPartWeld3 As Integer, JobPartWeld4 As Integer, JobPartWeld5 As Integer, JobPartIsOrdered As Boolean, JobPartIsInvoiced As Boolean, JobPartLength As Double, JobPartIsClientSupplied As Boolean, JobPartSpoolID As Integer, JobPartOrderID As Integer, JobPartInvoiceID As Integer) As aJobPartsRow
            ' Twenty-two values: PartID goes to column 1, JobPartLength to 18 and JobPartInvoiceID
            ' to 22.
            Return AddRowOf(PartID, JobID, JobPartHeatNumber, JobPartHeatCertificate, JobPartCertificateIndex, JobPartBatchNumber, JobPartIsReceived, JobPartIsCancelled, JobPartDispatchNumber, JobPartIsStore, JobPartWeld1, JobPartWeld2, JobPartWeld3, JobPartWeld4, JobPartWeld5, JobPartIsOrdered, JobPartIsInvoiced, JobPartLength, JobPartIsClientSupplied, JobPartSpoolID, JobPartOrderID, JobPartInvoiceID)
        End Function
    End Class

    ''' <summary>
    ''' Has setters for twenty-one of the twenty-two non-key columns. JobID has none, so a part's
    ''' job is set by AddaJobPartsRow or the indexer.
    ''' </summary>
    Public Class aJobPartsRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property JobPartBatchNumber As String
            Set(value As String)
                Me("JobPartBatchNumber") = value
            End Set
        End Property
        ''' <summary>
        ''' JobPartCertificateIndex is an s column. In aWeldsDataTable the similar WeldPart1Index
        ''' and WeldPart2Index are i, so copying between them needs a conversion.
        ''' </summary>
        Public WriteOnly Property JobPartCertificateIndex As String
            Set(value As String)
                Me("JobPartCertificateIndex") = value
            End Set
        End Property
        Public WriteOnly Property JobPartDispatchNumber As String
            Set(value As String)
                Me("JobPartDispatchNumber") = value
            End Set
        End Property
        Public WriteOnly Property JobPartHeatCertificate As String
            Set(value As String)
                Me("JobPartHeatCertificate") = value
            End Set
        End Property
        Public WriteOnly Property JobPartHeatNumber As String
            Set(value As String)
                Me("JobPartHeatNumber") = value
            End Set
        End Property
        ''' <summary>
        ''' JobPartInvoiceID, JobPartOrderID and JobPartSpoolID are plain Integer columns. Setting
        ''' them updates only this row and no linked table.
        ''' </summary>
        Public WriteOnly Property JobPartInvoiceID As Integer
            Set(value As Integer)
                Me("JobPartInvoiceID") = value
            End Set
        End Property
        ''' <summary>
        ''' The cancelled, ordered, received, invoiced and store flags are separate Boolean columns.
        ''' The code doesn't keep them consistent with each other.
        ''' </summary>
        Public WriteOnly Property JobPartIsCancelled As Boolean
            Set(value As Boolean)
                Me("JobPartIsCancelled") = value
            End Set
        End Property
        Public WriteOnly Property JobPartIsClientSupplied As Boolean
            Set(value As Boolean)
                Me("JobPartIsClientSupplied") = value
            End Set
        End Property
        Public WriteOnly Property JobPartIsInvoiced As Boolean
            Set(value As Boolean)
                Me("JobPartIsInvoiced") = value
            End Set
        End Property
        Public WriteOnly Property JobPartIsOrdered As Boolean
            Set(value As Boolean)
                Me("JobPartIsOrdered") = value
            End Set
        End Property
        Public WriteOnly Property JobPartIsReceived As Boolean
            Set(value As Boolean)
                Me("JobPartIsReceived") = value
            End Set
        End Property
        Public WriteOnly Property JobPartIsStore As Boolean
            Set(value As Boolean)
                Me("JobPartIsStore") = value
            End Set
        End Property
        ''' <summary>
        ''' The only Double column in this table. Integer values passed here widen to Double without
        ''' loss.
        ''' </summary>
        Public WriteOnly Property JobPartLength As Double
            Set(value As Double)
                Me("JobPartLength") = value
            End Set
        End Property
        Public WriteOnly Property JobPartOrderID As Integer
            Set(value As Integer)
                Me("JobPartOrderID") = value
            End Set
        End Property
        Public WriteOnly Property JobPartSpoolID As Integer
            Set(value As Integer)
                Me("JobPartSpoolID") = value
            End Set
        End Property
        ''' <summary>
        ''' The first of five numbered weld slots. Each slot is its own Integer column with its own
        ''' setter.
        ''' </summary>
        Public WriteOnly Property JobPartWeld1 As Integer
            Set(value As Integer)
                Me("JobPartWeld1") = value
            End Set
        End Property
        Public WriteOnly Property JobPartWeld2 As Integer
            Set(value As Integer)
                Me("JobPartWeld2") = value
            End Set
        End Property
        Public WriteOnly Property JobPartWeld3 As Integer
            Set(value As Integer)
                Me("JobPartWeld3") = value
            End Set
        End Property
        Public WriteOnly Property JobPartWeld4 As Integer
            Set(value As Integer)
                Me("JobPartWeld4") = value
            End Set
        End Property
        Public WriteOnly Property JobPartWeld5 As Integer
            Set(value As Integer)
                Me("JobPartWeld5") = value
            End Set
        End Property
        Public WriteOnly Property PartID As Integer
            Set(value As Integer)
                Me("PartID") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Loads job parts by their key column.
    ''' </summary>
    Public Class aJobPartsDataAdapter : Inherits TableAdapterBase(Of aJobPartsDataTable)
        Public Function Fill(ds As DataSet, JobPartID As Object) As Integer
            ' Passes the key name and value straight to FillBy.
            Return FillBy(ds, "JobPartID", JobPartID)
        End Function
    End Class

    ''' <summary>
    ''' Holds the links between spools and tests.
    ''' </summary>
    Public Class aSpoolTestsDataSet : Inherits TypedDataSet
        Public ReadOnly aSpoolTests As aSpoolTestsDataTable = AddTable(New aSpoolTestsDataTable())
    End Class

    ''' <summary>
    ''' A link table with two Integer columns after its key.
    ''' </summary>
    Public Class aSpoolTestsDataTable : Inherits TypedTable(Of aSpoolTestsRow)
        Public Sub New()
            ' SpoolID is column 1 and TestID is column 2. aWeldTestsDataTable below puts its two
            ' ids in the opposite order.
            MyBase.New("SpoolTestID id, SpoolID i, TestID i")
        End Sub
        ''' <summary>
        ''' With two Integer parameters, swapped arguments compile. AddaSpoolTestsRow(5, 9) stores
        ''' spool 5 with test 9, and AddaSpoolTestsRow(9, 5) stores spool 9 with test 5.
        ''' </summary>
        Public Function AddaSpoolTestsRow(SpoolID As Integer, TestID As Integer) As aSpoolTestsRow
            Return AddRowOf(SpoolID, TestID)
        End Function
    End Class

    ''' <summary>
    ''' Both link columns have setters, so an existing link can be repointed. Update then sends it
    ''' as an UPDATE by key, not a DELETE followed by an INSERT.
    ''' </summary>
    Public Class aSpoolTestsRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property SpoolID As Integer
            Set(value As Integer)
                Me("SpoolID") = value
            End Set
        End Property
        Public WriteOnly Property TestID As Integer
            Set(value As Integer)
                Me("TestID") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Loads spool-test links by their key column.
    ''' </summary>
    Public Class aSpoolTestsDataAdapter : Inherits TableAdapterBase(Of aSpoolTestsDataTable)
        Public Function Fill(ds As DataSet, SpoolTestID As Object) As Integer
            ' The key literal is the first name in the aSpoolTestsDataTable spec.
            Return FillBy(ds, "SpoolTestID", SpoolTestID)
        End Function
    End Class

    ''' <summary>
    ''' Holds the weld table, the widest in this file.
    ''' </summary>
    Public Class aWeldsDataSet : Inherits TypedDataSet
        Public ReadOnly aWelds As aWeldsDataTable = AddTable(New aWeldsDataTable())
    End Class

    ''' <summary>
    ''' Welds have thirty-four columns, key included, with two mirrored six-column groups describing
    ''' the two joined parts.
    ''' </summary>
    Public Class aWeldsDataTable : Inherits TypedTable(Of aWeldsRow)
        Public Sub New()
            ' WeldPart1ID to WeldPart1BatchNumber and WeldPart2ID to WeldPart2BatchNumber run in
            ' the same order, with Index as i and the heat and batch fields as s.
            ' WeldNDTResultPass and WeldNDTResultDNC are separate Boolean columns.
            MyBase.New("WeldID id, WeldNumber s, SpoolID i, WeldDate dt, WeldNote s, WeldStatus i, WeldHasHistory b, WeldIsActive b, WeldCompleteDate dt, WeldIsInspected b, WeldInspectedDate dt, WeldIsNDTRequired b, WeldNDTID i, WeldNDTReportLocation s, WeldNDTReportName s, WeldNDTResultPass b, WeldNDTResultDNC b, WeldDrawing s, WeldProcessID i, WeldProcedureID i, WeldPart1ID i, WeldPart1Description s, WeldPart1HeatNumber s, WeldPart1HeatCert s, WeldPart1Index i, WeldPart1BatchNumber s, WeldPart2ID i, WeldPart2Description s, WeldPart2HeatNumber s, WeldPart2HeatCert s, WeldPart2Index i, WeldPart2BatchNumber s, WeldOrder i, WeldTypeID i")
        End Sub
        ''' <summary>
        ''' Thirty-three parameters, including three Dates: WeldDate, WeldCompleteDate and
        ''' WeldInspectedDate. All three must be given, and Nothing becomes #1/1/0001#. A value
        ''' meant for Part2 but placed in a Part1 slot compiles, because the two groups have the
        ''' same types.
        ''' </summary>
        Public Function AddaWeldsRow(WeldNumber As String, SpoolID As Integer, WeldDate As Date, WeldNote As String, WeldStatus As Integer, WeldHasHistory As Boolean, WeldIsActive As Boolean, WeldCompleteDate As Date, WeldIsInspected As Boolean, WeldInspectedDate As Date, WeldIsNDTRequired As Boolean, WeldNDTID As Integer, WeldNDTReportLocation As String, WeldNDTReportName As String, WeldNDTResultPass As Boolean, WeldNDTResultDNC As Boolean, WeldDrawing As String, WeldProcessID As Integer, WeldProcedureID As Integer, WeldPart1ID As Integer, WeldPart1Description As String, WeldPart1HeatNumber As String, WeldPart1HeatCert As String, WeldPart1Index As Integer, WeldPart1BatchNumber As String, WeldPart2ID As Integer, WeldPart2Description As String, WeldPart2HeatNumber As String, WeldPart2HeatCert As String, WeldPart2Index As Integer, WeldPart2BatchNumber As String, WeldOrder As Integer, WeldTypeID As Integer) As aWeldsRow
            ' WeldNumber goes to column 1 and SpoolID to column 2. The Part1 group fills columns
            ' 20 to 25, the Part2 group 26 to 31, and WeldOrder and WeldTypeID take 32 and 33.
            Return AddRowOf(WeldNumber, SpoolID, WeldDate, WeldNote, WeldStatus, WeldHasHistory, WeldIsActive, WeldCompleteDate, WeldIsInspected, WeldInspectedDate, WeldIsNDTRequired, WeldNDTID, WeldNDTReportLocation, WeldNDTReportName, WeldNDTResultPass, WeldNDTResultDNC, WeldDrawing, WeldProcessID, WeldProcedureID, WeldPart1ID, WeldPart1Description, WeldPart1HeatNumber, WeldPart1HeatCert, WeldPart1Index, WeldPart1BatchNumber, WeldPart2ID, WeldPart2Description, WeldPart2HeatNumber, WeldPart2HeatCert, WeldPart2Index, WeldPart2BatchNumber, WeldOrder, WeldTypeID)
        End Function
    End Class

    ''' <summary>
    ''' Unlike most row classes here, this one has a setter for every non-key column, so any weld
    ''' field can be changed after the row exists.
    ''' </summary>
    Public Class aWeldsRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        ''' <summary>
        ''' SpoolID is the weld's column 2. It shares its name with the aSpools key, but nothing in
        ''' this file enforces a match.
        ''' </summary>
        Public WriteOnly Property SpoolID As Integer
            Set(value As Integer)
                Me("SpoolID") = value
            End Set
        End Property
        Public WriteOnly Property WeldCompleteDate As Date
            Set(value As Date)
                Me("WeldCompleteDate") = value
            End Set
        End Property
        Public WriteOnly Property WeldDate As Date
            Set(value As Date)
                Me("WeldDate") = value
            End Set
        End Property
        Public WriteOnly Property WeldDrawing As String
            Set(value As String)
                Me("WeldDrawing") = value
            End Set
        End Property
        Public WriteOnly Property WeldHasHistory As Boolean
            Set(value As Boolean)
                Me("WeldHasHistory") = value
            End Set
        End Property
        ''' <summary>
        ''' WeldInspectedDate and the WeldIsInspected flag are set independently, so the date stays
        ''' as written when the flag changes.
        ''' </summary>
        Public WriteOnly Property WeldInspectedDate As Date
            Set(value As Date)
                Me("WeldInspectedDate") = value
            End Set
        End Property
        Public WriteOnly Property WeldIsActive As Boolean
            Set(value As Boolean)
                Me("WeldIsActive") = value
            End Set
        End Property
        Public WriteOnly Property WeldIsInspected As Boolean
            Set(value As Boolean)
                Me("WeldIsInspected") = value
            End Set
        End Property
        Public WriteOnly Property WeldIsNDTRequired As Boolean
            Set(value As Boolean)
                Me("WeldIsNDTRequired") = value
            End Set
        End Property
        Public WriteOnly Property WeldNDTID As Integer
            Set(value As Integer)
                Me("WeldNDTID") = value
            End Set
        End Property
        Public WriteOnly Property WeldNDTReportLocation As String
            Set(value As String)
                Me("WeldNDTReportLocation") = value
            End Set
        End Property
        Public WriteOnly Property WeldNDTReportName As String
            Set(value As String)
                Me("WeldNDTReportName") = value
            End Set
        End Property
        ''' <summary>
        ''' Only this Boolean setter writes this column. WeldNDTResultPass is a different column and
        ''' stays as it was.
        ''' </summary>
        Public WriteOnly Property WeldNDTResultDNC As Boolean
            Set(value As Boolean)
                Me("WeldNDTResultDNC") = value
            End Set
        End Property
        Public WriteOnly Property WeldNDTResultPass As Boolean
            Set(value As Boolean)
                Me("WeldNDTResultPass") = value
            End Set
        End Property
        Public WriteOnly Property WeldNote As String
            Set(value As String)
                Me("WeldNote") = value
            End Set
        End Property
        Public WriteOnly Property WeldNumber As String
            Set(value As String)
                Me("WeldNumber") = value
            End Set
        End Property
        Public WriteOnly Property WeldOrder As Integer
            Set(value As Integer)
                Me("WeldOrder") = value
            End Set
        End Property
        Public WriteOnly Property WeldPart1BatchNumber As String
            Set(value As String)
                Me("WeldPart1BatchNumber") = value
            End Set
        End Property
        Public WriteOnly Property WeldPart1Description As String
            Set(value As String)
                Me("WeldPart1Description") = value
            End Set
        End Property
        Public WriteOnly Property WeldPart1HeatCert As String
            Set(value As String)
                Me("WeldPart1HeatCert") = value
            End Set
        End Property
        Public WriteOnly Property WeldPart1HeatNumber As String
            Set(value As String)
                Me("WeldPart1HeatNumber") = value
            End Set
        End Property
        Public WriteOnly Property WeldPart1ID As Integer
            Set(value As Integer)
                Me("WeldPart1ID") = value
            End Set
        End Property
        ''' <summary>
        ''' This is an Integer column, while the heat and batch fields beside it are strings.
        ''' </summary>
        Public WriteOnly Property WeldPart1Index As Integer
            Set(value As Integer)
                Me("WeldPart1Index") = value
            End Set
        End Property
        Public WriteOnly Property WeldPart2BatchNumber As String
            Set(value As String)
                Me("WeldPart2BatchNumber") = value
            End Set
        End Property
        Public WriteOnly Property WeldPart2Description As String
            Set(value As String)
                Me("WeldPart2Description") = value
            End Set
        End Property
        Public WriteOnly Property WeldPart2HeatCert As String
            Set(value As String)
                Me("WeldPart2HeatCert") = value
            End Set
        End Property
        Public WriteOnly Property WeldPart2HeatNumber As String
            Set(value As String)
                Me("WeldPart2HeatNumber") = value
            End Set
        End Property
        Public WriteOnly Property WeldPart2ID As Integer
            Set(value As Integer)
                Me("WeldPart2ID") = value
            End Set
        End Property
        Public WriteOnly Property WeldPart2Index As Integer
            Set(value As Integer)
                Me("WeldPart2Index") = value
            End Set
        End Property
        Public WriteOnly Property WeldProcedureID As Integer
            Set(value As Integer)
                Me("WeldProcedureID") = value
            End Set
        End Property
        Public WriteOnly Property WeldProcessID As Integer
            Set(value As Integer)
                Me("WeldProcessID") = value
            End Set
        End Property
        Public WriteOnly Property WeldStatus As Integer
            Set(value As Integer)
                Me("WeldStatus") = value
            End Set
        End Property
        Public WriteOnly Property WeldTypeID As Integer
            Set(value As Integer)
                Me("WeldTypeID") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The only adapter in this file with a Fill overload that takes no key.
    ''' </summary>
    Public Class aWeldsDataAdapter : Inherits TableAdapterBase(Of aWeldsDataTable)
        ''' <summary>
        ''' Calls FillBy with a column-name argument and no key value. It returns whatever FillBy
        ''' returns.
        ''' </summary>
        Public Function Fill(ds As DataSet) As Integer
            Return FillBy(ds, "")
        End Function
        ''' <summary>
        ''' The keyed overload. VB chooses between the two Fill methods by argument count, so
        ''' Fill(ds, Nothing) still calls this one.
        ''' </summary>
        Public Function Fill(ds As DataSet, WeldID As Object) As Integer
            Return FillBy(ds, "WeldID", WeldID)
        End Function
    End Class

    ''' <summary>
    ''' Holds the weld-type lookup table.
    ''' </summary>
    Public Class aWeldTypesDataSet : Inherits TypedDataSet
        Public ReadOnly aWeldTypes As aWeldTypesDataTable = AddTable(New aWeldTypesDataTable())
    End Class

    ''' <summary>
    ''' A lookup table with one description column after its key.
    ''' </summary>
    Public Class aWeldTypesDataTable : Inherits TypedTable(Of aWeldTypesRow)
        Public Sub New()
            ' Two columns: WeldTypeID as the key and a single s description.
            MyBase.New("WeldTypeID id, WeldTypeDescription s")
        End Sub
        ''' <summary>
        ''' Only the description is passed, and it goes into column 1.
        ''' </summary>
        Public Function AddaWeldTypesRow(WeldTypeDescription As String) As aWeldTypesRow
            Return AddRowOf(WeldTypeDescription)
        End Function
    End Class

    ''' <summary>
    ''' Has no setters, so a description can be changed only through the DataRow indexer.
    ''' </summary>
    Public Class aWeldTypesRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

    ''' <summary>
    ''' Declares no Fill of its own, unlike most adapters here. Callers get only what
    ''' TableAdapterBase provides.
    ''' </summary>
    Public Class aWeldTypesDataAdapter : Inherits TableAdapterBase(Of aWeldTypesDataTable)
    End Class

    ''' <summary>
    ''' Holds the pass lookup table.
    ''' </summary>
    Public Class aPassesDataSet : Inherits TypedDataSet
        Public ReadOnly aPasses As aPassesDataTable = AddTable(New aPassesDataTable())
    End Class

    Public Class aPassesDataTable : Inherits TypedTable(Of aPassesRow)
        Public Sub New()
            ' The same two-column shape as aWeldTypesDataTable: key plus a single s description.
            MyBase.New("PassID id, PassDescription s")
        End Sub
        ''' <summary>
        ''' Returns the new row, typed as aPassesRow.
        ''' </summary>
        Public Function AddaPassesRow(PassDescription As String) As aPassesRow
            Return AddRowOf(PassDescription)
        End Function
    End Class

    ''' <summary>
    ''' Has no setters, like aWeldTypesRow.
    ''' </summary>
    Public Class aPassesRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

    ''' <summary>
    ''' Also declares no keyed Fill.
    ''' </summary>
    Public Class aPassesDataAdapter : Inherits TableAdapterBase(Of aPassesDataTable)
    End Class

    ''' <summary>
    ''' Holds the links between welds and employees, each with a process and a pass.
    ''' </summary>
    Public Class aWeldEmployeeLinkDataSet : Inherits TypedDataSet
        Public ReadOnly aWeldEmployeeLink As aWeldEmployeeLinkDataTable = AddTable(New aWeldEmployeeLinkDataTable())
    End Class

    Public Class aWeldEmployeeLinkDataTable : Inherits TypedTable(Of aWeldEmployeeLinkRow)
        Public Sub New()
            ' WeldID is column 1, then EmployeeID 2, ProcessID 3 and PassID 4, all Integer.
            MyBase.New("WeldEmployeeLinkID id, WeldID i, WeldEmployeeLinkEmployeeID i, WeldEmployeeLinkProcessID i, WeldEmployeeLinkPassID i")
        End Sub
        ''' <summary>
        ''' Four Integer parameters in a row, so a misplaced argument compiles and silently records
        ''' the wrong employee, process or pass.
        ''' </summary>
        Public Function AddaWeldEmployeeLinkRow(WeldID As Integer, WeldEmployeeLinkEmployeeID As Integer, WeldEmployeeLinkProcessID As Integer, WeldEmployeeLinkPassID As Integer) As aWeldEmployeeLinkRow
            Return AddRowOf(WeldID, WeldEmployeeLinkEmployeeID, WeldEmployeeLinkProcessID, WeldEmployeeLinkPassID)
        End Function
    End Class

    ''' <summary>
    ''' Has setters for the employee, pass and process columns but not WeldID. Moving a link to
    ''' another weld goes through the indexer.
    ''' </summary>
    Public Class aWeldEmployeeLinkRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property WeldEmployeeLinkEmployeeID As Integer
            Set(value As Integer)
                Me("WeldEmployeeLinkEmployeeID") = value
            End Set
        End Property
        Public WriteOnly Property WeldEmployeeLinkPassID As Integer
            Set(value As Integer)
                Me("WeldEmployeeLinkPassID") = value
            End Set
        End Property
        Public WriteOnly Property WeldEmployeeLinkProcessID As Integer
            Set(value As Integer)
                Me("WeldEmployeeLinkProcessID") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Loads weld-employee links by their key column.
    ''' </summary>
    Public Class aWeldEmployeeLinkDataAdapter : Inherits TableAdapterBase(Of aWeldEmployeeLinkDataTable)
        Public Function Fill(ds As DataSet, WeldEmployeeLinkID As Object) As Integer
            ' Passes the key name and value straight to FillBy.
            Return FillBy(ds, "WeldEmployeeLinkID", WeldEmployeeLinkID)
        End Function
    End Class

    ''' <summary>
    ''' Holds the links between welds and tests.
    ''' </summary>
    Public Class aWeldTestsDataSet : Inherits TypedDataSet
        Public ReadOnly aWeldTests As aWeldTestsDataTable = AddTable(New aWeldTestsDataTable())
    End Class

    Public Class aWeldTestsDataTable : Inherits TypedTable(Of aWeldTestsRow)
        Public Sub New()
            ' The test id comes before WeldID here, the reverse of aSpoolTestsDataTable, which
            ' puts SpoolID first.
            MyBase.New("WeldTestID id, WeldTestTestID i, WeldID i")
        End Sub
        ''' <summary>
        ''' AddaWeldTestsRow(7, 3) stores test 7 on weld 3. Writing the arguments in spool-test
        ''' order would store test 3 on weld 7 without any error.
        ''' </summary>
        Public Function AddaWeldTestsRow(WeldTestTestID As Integer, WeldID As Integer) As aWeldTestsRow
            Return AddRowOf(WeldTestTestID, WeldID)
        End Function
    End Class

    ''' <summary>
    ''' Only the test column has a setter. WeldID is fixed once the row is added, unless it is
    ''' changed through the indexer.
    ''' </summary>
    Public Class aWeldTestsRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property WeldTestTestID As Integer
            Set(value As Integer)
                Me("WeldTestTestID") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Loads weld-test links by their key column.
    ''' </summary>
    Public Class aWeldTestsDataAdapter : Inherits TableAdapterBase(Of aWeldTestsDataTable)
        Public Function Fill(ds As DataSet, WeldTestID As Object) As Integer
            ' The literal matches the key in the aWeldTestsDataTable spec.
            Return FillBy(ds, "WeldTestID", WeldTestID)
        End Function
    End Class

    ''' <summary>
    ''' Holds the measure-unit lookup table.
    ''' </summary>
    Public Class aMeasureUnitsDataSet : Inherits TypedDataSet
        Public ReadOnly aMeasureUnits As aMeasureUnitsDataTable = AddTable(New aMeasureUnitsDataTable())
    End Class

    Public Class aMeasureUnitsDataTable : Inherits TypedTable(Of aMeasureUnitsRow)
        Public Sub New()
            ' Key plus a single s description, like the other lookups.
            MyBase.New("MeasureUnitID id, MeasureUnitDescription s")
        End Sub
        ''' <summary>
        ''' The description goes into column 1. The key is not passed.
        ''' </summary>
        Public Function AddaMeasureUnitsRow(MeasureUnitDescription As String) As aMeasureUnitsRow
            Return AddRowOf(MeasureUnitDescription)
        End Function
    End Class

    ''' <summary>
    ''' Unlike the weld-type and pass rows, this lookup row has a description setter.
    ''' </summary>
    Public Class aMeasureUnitsRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        ''' <summary>
        ''' Renaming a unit through this setter marks the row Modified, and Update then sends it as
        ''' an UPDATE by MeasureUnitID.
        ''' </summary>
        Public WriteOnly Property MeasureUnitDescription As String
            Set(value As String)
                Me("MeasureUnitDescription") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Loads measure units by their key column.
    ''' </summary>
    Public Class aMeasureUnitsDataAdapter : Inherits TableAdapterBase(Of aMeasureUnitsDataTable)
        Public Function Fill(ds As DataSet, MeasureUnitID As Object) As Integer
            ' Passes the key name and value straight to FillBy.
            Return FillBy(ds, "MeasureUnitID", MeasureUnitID)
        End Function
    End Class

    ''' <summary>
    ''' Holds the location lookup table.
    ''' </summary>
    Public Class aLocationsDataSet : Inherits TypedDataSet
        Public ReadOnly aLocations As aLocationsDataTable = AddTable(New aLocationsDataTable())
    End Class

    ''' <summary>
    ''' A lookup table with one description column after its key.
    ''' </summary>
    Public Class aLocationsDataTable : Inherits TypedTable(Of aLocationsRow)
        Public Sub New()
            ' The same two-column shape as aMeasureUnitsDataTable.
            MyBase.New("LocationID id, LocationDescription s")
        End Sub
        ''' <summary>
        ''' Only the description is passed.
        ''' </summary>
        Public Function AddaLocationsRow(LocationDescription As String) As aLocationsRow
            Return AddRowOf(LocationDescription)
        End Function
    End Class

    Public Class aLocationsRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        ''' <summary>
        ''' Writes column 1, the only non-key column.
        ''' </summary>
        Public WriteOnly Property LocationDescription As String
            Set(value As String)
                Me("LocationDescription") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Loads locations by their key column.
    ''' </summary>
    Public Class aLocationsDataAdapter : Inherits TableAdapterBase(Of aLocationsDataTable)
        Public Function Fill(ds As DataSet, LocationID As Object) As Integer
            ' The literal is the first name in the aLocationsDataTable spec.
            Return FillBy(ds, "LocationID", LocationID)
        End Function
    End Class

    ''' <summary>
    ''' Holds inventory: stock levels per part and location, with heat and batch details.
    ''' </summary>
    Public Class aInventoryDataSet : Inherits TypedDataSet
        Public ReadOnly aInventory As aInventoryDataTable = AddTable(New aInventoryDataTable())
    End Class

    Public Class aInventoryDataTable : Inherits TypedTable(Of aInventoryRow)
        Public Sub New()
            ' The quantity, on-order, minimum and maximum columns are i (Integer), and
            ' InventoryAssigned is b. The heat and batch fields are s, and LocationID is an
            ' Integer in column 7.
            MyBase.New("InventoryID id, PartID i, InventoryQuantityOnHand i, InventoryOnOrder i, InventoryAssigned b, InventoryMinimumLevel i, InventoryMaximumLevel i, LocationID i, InventoryHeatNo s, InventoryHeatCert s, InventoryBatchNo s")
        End Sub
        ''' <summary>
        ''' Ten parameters. PartID is column 1, InventoryQuantityOnHand column 2 and
        ''' InventoryBatchNo column 10, and the four Integer stock values can be swapped without a
        ''' compile error.
        ''' </summary>
        Public Function AddaInventoryRow(PartID As Integer, InventoryQuantityOnHand As Integer, InventoryOnOrder As Integer, InventoryAssigned As Boolean, InventoryMinimumLevel As Integer, InventoryMaximumLevel As Integer, LocationID As Integer, InventoryHeatNo As String, InventoryHeatCert As String, InventoryBatchNo As String) As aInventoryRow
            Return AddRowOf(PartID, InventoryQuantityOnHand, InventoryOnOrder, InventoryAssigned, InventoryMinimumLevel, InventoryMaximumLevel, LocationID, InventoryHeatNo, InventoryHeatCert, InventoryBatchNo)
        End Function
    End Class

    ''' <summary>
    ''' Only InventoryQuantityOnHand has a setter. The other nine columns change through
    ''' AddaInventoryRow or the indexer.
    ''' </summary>
    Public Class aInventoryRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        ''' <summary>
        ''' Writes the on-hand count as given. The setter doesn't compare it with the minimum or
        ''' maximum columns.
        ''' </summary>
        Public WriteOnly Property InventoryQuantityOnHand As Integer
            Set(value As Integer)
                Me("InventoryQuantityOnHand") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Loads inventory rows by their key column.
    ''' </summary>
    Public Class aInventoryDataAdapter : Inherits TableAdapterBase(Of aInventoryDataTable)
        Public Function Fill(ds As DataSet, InventoryID As Object) As Integer
            ' Passes the key name and value straight to FillBy.
            Return FillBy(ds, "InventoryID", InventoryID)
        End Function
    End Class

    ''' <summary>
    ''' Holds order parts, with ordered, received and back-order quantities.
    ''' </summary>
    Public Class aOrderPartsDataSet : Inherits TypedDataSet
        Public ReadOnly aOrderParts As aOrderPartsDataTable = AddTable(New aOrderPartsDataTable())
    End Class

    Public Class aOrderPartsDataTable : Inherits TypedTable(Of aOrderPartsRow)
        Public Sub New()
            ' OrderPartQuantity is f (Double), while OrderPartReceiveQuantity and
            ' OrderPartBackOrderQuantity are i (Integer). An ordered quantity of 2.5 is kept as it
            ' is, but a received quantity must be a whole number.
            MyBase.New("OrderPartID id, PartID i, OrderID i, OrderPartIsCommitted b, OrderPartQuantity f, OrderPartReceiveQuantity i, OrderPartBackOrderQuantity i")
        End Sub
        ''' <summary>
        ''' OrderPartQuantity takes a Double while the two later quantities take Integers. With
        ''' Option Strict Off, a fractional value passed to an Integer parameter is rounded; 2.5
        ''' becomes 2 under banker's rounding.
        ''' </summary>
        Public Function AddaOrderPartsRow(PartID As Integer, OrderID As Integer, OrderPartIsCommitted As Boolean, OrderPartQuantity As Double, OrderPartReceiveQuantity As Integer, OrderPartBackOrderQuantity As Integer) As aOrderPartsRow
            Return AddRowOf(PartID, OrderID, OrderPartIsCommitted, OrderPartQuantity, OrderPartReceiveQuantity, OrderPartBackOrderQuantity)
        End Function
    End Class

    ''' <summary>
    ''' Has setters for the flag and the three quantities but not for PartID or OrderID.
    ''' </summary>
    Public Class aOrderPartsRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        ''' <summary>
        ''' Writes the back-order count as given. Nothing here derives it from the other two
        ''' quantities.
        ''' </summary>
        Public WriteOnly Property OrderPartBackOrderQuantity As Integer
            Set(value As Integer)
                Me("OrderPartBackOrderQuantity") = value
            End Set
        End Property
        Public WriteOnly Property OrderPartIsCommitted As Boolean
            Set(value As Boolean)
                Me("OrderPartIsCommitted") = value
            End Set
        End Property
        ''' <summary>
        ''' The only Double quantity in this row.
        ''' </summary>
        Public WriteOnly Property OrderPartQuantity As Double
            Set(value As Double)
                Me("OrderPartQuantity") = value
            End Set
        End Property
        Public WriteOnly Property OrderPartReceiveQuantity As Integer
            Set(value As Integer)
                Me("OrderPartReceiveQuantity") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Loads order parts by their key column.
    ''' </summary>
    Public Class aOrderPartsDataAdapter : Inherits TableAdapterBase(Of aOrderPartsDataTable)
        Public Function Fill(ds As DataSet, OrderPartID As Object) As Integer
            ' The literal is the first name in the aOrderPartsDataTable spec.
            Return FillBy(ds, "OrderPartID", OrderPartID)
        End Function
    End Class

    ''' <summary>
    ''' Holds orders.
    ''' </summary>
    Public Class aOrdersDataSet : Inherits TypedDataSet
        Public ReadOnly aOrders As aOrdersDataTable = AddTable(New aOrdersDataTable())
    End Class

    Public Class aOrdersDataTable : Inherits TypedTable(Of aOrdersRow)
        Public Sub New()
            ' OrderDate is a dt column, so AddaOrdersRow always needs a real Date. OrderSupplierID
            ' is an Integer.
            MyBase.New("OrderID id, OrderDescription s, OrderNumber s, OrderDate dt, OrderSupplierID i, OrderComplete b")
        End Sub
        ''' <summary>
        ''' Five parameters, with the description first and the number second. Both are Strings, so
        ''' swapping them compiles.
        ''' </summary>
        Public Function AddaOrdersRow(OrderDescription As String, OrderNumber As String, OrderDate As Date, OrderSupplierID As Integer, OrderComplete As Boolean) As aOrdersRow
            Return AddRowOf(OrderDescription, OrderNumber, OrderDate, OrderSupplierID, OrderComplete)
        End Function
    End Class

    ''' <summary>
    ''' Has setters for OrderComplete, OrderDescription and OrderSupplierID only. OrderNumber and
    ''' OrderDate have none.
    ''' </summary>
    Public Class aOrdersRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property OrderComplete As Boolean
            Set(value As Boolean)
                Me("OrderComplete") = value
            End Set
        End Property
        Public WriteOnly Property OrderDescription As String
            Set(value As String)
                Me("OrderDescription") = value
            End Set
        End Property
        ''' <summary>
        ''' Changes only this order's supplier column. It doesn't change rows in
        ''' aOrderSuppliersDataTable.
        ''' </summary>
        Public WriteOnly Property OrderSupplierID As Integer
            Set(value As Integer)
                Me("OrderSupplierID") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Loads orders by their key column.
    ''' </summary>
    Public Class aOrdersDataAdapter : Inherits TableAdapterBase(Of aOrdersDataTable)
        Public Function Fill(ds As DataSet, OrderID As Object) As Integer
            ' Passes the key name and value straight to FillBy.
            Return FillBy(ds, "OrderID", OrderID)
        End Function
    End Class

    ''' <summary>
    ''' Holds the links between orders and jobs, each with a note.
    ''' </summary>
    Public Class aOrderJobsDataSet : Inherits TypedDataSet
        Public ReadOnly aOrderJobs As aOrderJobsDataTable = AddTable(New aOrderJobsDataTable())
    End Class

    Public Class aOrderJobsDataTable : Inherits TypedTable(Of aOrderJobsRow)
        Public Sub New()
            ' OrderID is column 1, JobID column 2 and the note column 3.
            MyBase.New("OrderJobsID id, OrderID i, JobID i, OrderJobsNote s")
        End Sub
        ''' <summary>
        ''' OrderID comes before JobID, and both are Integer, so reversed arguments compile.
        ''' </summary>
        Public Function AddaOrderJobsRow(OrderID As Integer, JobID As Integer, OrderJobsNote As String) As aOrderJobsRow
            Return AddRowOf(OrderID, JobID, OrderJobsNote)
        End Function
    End Class

    ''' <summary>
    ''' Only the note has a setter, so changing which order or job a link points to goes through the
    ''' indexer.
    ''' </summary>
    Public Class aOrderJobsRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property OrderJobsNote As String
            Set(value As String)
                Me("OrderJobsNote") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Loads order-job links by their key column.
    ''' </summary>
    Public Class aOrderJobsDataAdapter : Inherits TableAdapterBase(Of aOrderJobsDataTable)
        Public Function Fill(ds As DataSet, OrderJobsID As Object) As Integer
            ' The literal matches the key in the aOrderJobsDataTable spec.
            Return FillBy(ds, "OrderJobsID", OrderJobsID)
        End Function
    End Class

    ''' <summary>
    ''' Holds the suppliers attached to each order, with emailed and follow-up tracking.
    ''' </summary>
    Public Class aOrderSuppliersDataSet : Inherits TypedDataSet
        Public ReadOnly aOrderSuppliers As aOrderSuppliersDataTable = AddTable(New aOrderSuppliersDataTable())
    End Class

    Public Class aOrderSuppliersDataTable : Inherits TypedTable(Of aOrderSuppliersRow)
        Public Sub New()
            ' Two Boolean-and-Date pairs track emailing and follow-up. Each flag sits just before
            ' its date column.
            MyBase.New("OrderSuppliersID id, OrderID i, OrderSuppliersSupplierID i, OrderSuppliersPrimary b, OrderSuppliersNote s, OrderSuppliersIsEmailed b, OrderSuppliersEmailedDate dt, OrderSuppliersIsFollowup b, OrderSuppliersFollowupDate dt")
        End Sub
        ''' <summary>
        ''' Both date parameters are Date, so a supplier that hasn't been emailed still needs an
        ''' OrderSuppliersEmailedDate value, and Nothing becomes #1/1/0001#.
        ''' </summary>
        Public Function AddaOrderSuppliersRow(OrderID As Integer, OrderSuppliersSupplierID As Integer, OrderSuppliersPrimary As Boolean, OrderSuppliersNote As String, OrderSuppliersIsEmailed As Boolean, OrderSuppliersEmailedDate As Date, OrderSuppliersIsFollowup As Boolean, OrderSuppliersFollowupDate As Date) As aOrderSuppliersRow
            Return AddRowOf(OrderID, OrderSuppliersSupplierID, OrderSuppliersPrimary, OrderSuppliersNote, OrderSuppliersIsEmailed, OrderSuppliersEmailedDate, OrderSuppliersIsFollowup, OrderSuppliersFollowupDate)
        End Function
    End Class

    ''' <summary>
    ''' Has setters for every non-key column except OrderID.
    ''' </summary>
    Public Class aOrderSuppliersRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        ''' <summary>
        ''' The setter writes the date alone. OrderSuppliersIsEmailed keeps its value until it is
        ''' set separately.
        ''' </summary>
        Public WriteOnly Property OrderSuppliersEmailedDate As Date
            Set(value As Date)
                Me("OrderSuppliersEmailedDate") = value
            End Set
        End Property
        Public WriteOnly Property OrderSuppliersFollowupDate As Date
            Set(value As Date)
                Me("OrderSuppliersFollowupDate") = value
            End Set
        End Property
        Public WriteOnly Property OrderSuppliersIsEmailed As Boolean
            Set(value As Boolean)
                Me("OrderSuppliersIsEmailed") = value
            End Set
        End Property
        Public WriteOnly Property OrderSuppliersIsFollowup As Boolean
            Set(value As Boolean)
                Me("OrderSuppliersIsFollowup") = value
            End Set
        End Property
        Public WriteOnly Property OrderSuppliersNote As String
            Set(value As String)
                Me("OrderSuppliersNote") = value
            End Set
        End Property
        ''' <summary>
        ''' Writes only this row. Nothing here stops two rows for the same order from both being
        ''' primary.
        ''' </summary>
        Public WriteOnly Property OrderSuppliersPrimary As Boolean
            Set(value As Boolean)
                Me("OrderSuppliersPrimary") = value
            End Set
        End Property
        Public WriteOnly Property OrderSuppliersSupplierID As Integer
            Set(value As Integer)
                Me("OrderSuppliersSupplierID") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Loads order-supplier rows by their key column.
    ''' </summary>
    Public Class aOrderSuppliersDataAdapter : Inherits TableAdapterBase(Of aOrderSuppliersDataTable)
        Public Function Fill(ds As DataSet, OrderSuppliersID As Object) As Integer
            ' Passes the key name and value straight to FillBy.
            Return FillBy(ds, "OrderSuppliersID", OrderSuppliersID)
        End Function
    End Class

    ''' <summary>
    ''' Holds the flattened traceability table: weld, heat, NDT and welder details stored as text
    ''' per job.
    ''' </summary>
    Public Class aTraceabilityDataSet : Inherits TypedDataSet
        Public ReadOnly aTraceability As aTraceabilityDataTable = AddTable(New aTraceabilityDataTable())
    End Class

    ''' <summary>
    ''' Nearly every column is text. Only JobID (i), TraceabilityWeldDate (dt) and
    ''' TraceabilityIsVisual (b) are typed otherwise.
    ''' </summary>
    Public Class aTraceabilityDataTable : Inherits TypedTable(Of aTraceabilityRow)
        Public Sub New()
            ' TraceabilityWelderID1 to 4, Pass1 to 4, Process1 to 4 and Batch1 to 4 are s columns.
            ' Integer ids taken from the link and part tables have to be converted to strings
            ' before they are stored here.
            MyBase.New("TraceabilityID id, JobID i, TraceabilityWeldNumber s, TraceabilityWeldDate dt, TraceabilityHeatCert s, TraceabilityPart s, TraceabilityHeatNo s, TraceabilityPartUniqID s, TraceabilityHeatIndex s, TraceabilityIsVisual b, TraceabilityRT s, TraceabilityMP s, TraceabilityUT s, TraceabilityNDTReportNo s, TraceabilityNDTResult s, TraceabilityDrawing s, TraceabilitySpoolNumber s, TraceabilityWelderID1 s, TraceabilityWelderID2 s, TraceabilityWelderID3 s, TraceabilityWelderID4 s, TraceabilityPass1 s, TraceabilityPass2 s, TraceabilityPass3 s, TraceabilityPass4 s, TraceabilityProcess1 s, TraceabilityProcess2 s, TraceabilityProcess3 s, TraceabilityProcess4 s, TraceabilityBatch1 s, TraceabilityBatch2 s, TraceabilityBatch3 s, TraceabilityBatch4 s, TraceabilityProcedure s")
        End Sub
        ''' <summary>
        ''' Thirty-three parameters, thirty of them Strings, so nearly any misordering compiles. The
        ''' numbered groups fill columns 17 to 20 (welders), 21 to 24 (passes), 25 to 28 (processes)
        ''' and 29 to 32 (batches).
        ''' </summary>
        Public Function AddaTraceabilityRow(JobID As Integer, TraceabilityWeldNumber As String, TraceabilityWeldDate As Date, TraceabilityHeatCert As String, TraceabilityPart As String, TraceabilityHeatNo As String, TraceabilityPartUniqID As String, TraceabilityHeatIndex As String, TraceabilityIsVisual As Boolean, TraceabilityRT As String, TraceabilityMP As String, TraceabilityUT As String, TraceabilityNDTReportNo As String, TraceabilityNDTResult As String, TraceabilityDrawing As String, TraceabilitySpoolNumber As String, TraceabilityWelderID1 As String, TraceabilityWelderID2 As String, TraceabilityWelderID3 As String, TraceabilityWelderID4 As String, TraceabilityPass1 As String, TraceabilityPass2 As String, TraceabilityPass3 As String, TraceabilityPass4 As String, TraceabilityProcess1 As String, TraceabilityProcess2 As String, TraceabilityProcess3 As String, TraceabilityProcess4 As String, TraceabilityBatch1 As String, TraceabilityBatch2 As String, TraceabilityBatch3 As String, TraceabilityBatch4 As String, TraceabilityProcedure As String) As aTraceabilityRow
            ' JobID goes to column 1, TraceabilityWeldDate to 3 and TraceabilityProcedure to 33,
            ' the last column.
            Return AddRowOf(JobID, TraceabilityWeldNumber, TraceabilityWeldDate, TraceabilityHeatCert, TraceabilityPart, TraceabilityHeatNo, TraceabilityPartUniqID, TraceabilityHeatIndex, TraceabilityIsVisual, TraceabilityRT, TraceabilityMP, TraceabilityUT, TraceabilityNDTReportNo, TraceabilityNDTResult, TraceabilityDrawing, TraceabilitySpoolNumber, TraceabilityWelderID1, TraceabilityWelderID2, TraceabilityWelderID3, TraceabilityWelderID4, TraceabilityPass1, TraceabilityPass2, TraceabilityPass3, TraceabilityPass4, TraceabilityProcess1, TraceabilityProcess2, TraceabilityProcess3, TraceabilityProcess4, TraceabilityBatch1, TraceabilityBatch2, TraceabilityBatch3, TraceabilityBatch4, TraceabilityProcedure)
        End Function
    End Class

    ''' <summary>
    ''' Has setters for only four of its thirty-three non-key columns. The rest are written through
    ''' AddaTraceabilityRow or the indexer.
    ''' </summary>
    Public Class aTraceabilityRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        ''' <summary>
        ''' Writes only the first batch slot. Slots 2 to 4 have no setters.
        ''' </summary>
        Public WriteOnly Property TraceabilityBatch1 As String
            Set(value As String)
                Me("TraceabilityBatch1") = value
            End Set
        End Property
        Public WriteOnly Property TraceabilityHeatCert As String
            Set(value As String)
                Me("TraceabilityHeatCert") = value
            End Set
        End Property
        Public WriteOnly Property TraceabilityProcedure As String
            Set(value As String)
                Me("TraceabilityProcedure") = value
            End Set
        End Property
        ''' <summary>
        ''' Takes a String, not an Integer, to match the s column.
        ''' </summary>
        Public WriteOnly Property TraceabilityWelderID1 As String
            Set(value As String)
                Me("TraceabilityWelderID1") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Loads traceability rows by their key column.
    ''' </summary>
    Public Class aTraceabilityDataAdapter : Inherits TableAdapterBase(Of aTraceabilityDataTable)
        Public Function Fill(ds As DataSet, TraceabilityID As Object) As Integer
            ' The literal is the first name in the aTraceabilityDataTable spec.
            Return FillBy(ds, "TraceabilityID", TraceabilityID)
        End Function
    End Class

    ''' <summary>
    ''' Holds NDT requests.
    ''' </summary>
    Public Class aNDTRequestDataSet : Inherits TypedDataSet
        Public ReadOnly aNDTRequest As aNDTRequestDataTable = AddTable(New aNDTRequestDataTable())
    End Class

    ''' <summary>
    ''' Unlike most tables here, the foreign-key-like columns are not at the front. WeldID is column
    ''' 3 and NDTRequestJobID column 16.
    ''' </summary>
    Public Class aNDTRequestDataTable : Inherits TypedTable(Of aNDTRequestRow)
        Public Sub New()
            ' NDTRequestOD, NDTRequestWT and NDTRequestVisual are the f (Double) columns.
            ' NDTRequestNDTType (column 15) and NDTRequestType (column 21) are different columns.
            MyBase.New("NDTRequestID id, NDTRequestIsComplete b, NDTRequestDate dt, WeldID i, NDTRequestIsCancelled b, NDTRequestComment s, NDTRequestWeldNo s, NDTRequestSpoolNo s, NDTRequestDrawing s, NDTRequestOD f, NDTRequestWT f, NDTRequestMaterial s, NDTRequestWPS s, NDTRequestWelderCode s, NDTRequestWeldPass s, NDTRequestNDTType s, NDTRequestJobID i, NDTRequestLocation s, NDTRequestVisual f, NDTRequestProductionTest s, NDTRequestCode s, NDTRequestType s")
        End Sub
        ''' <summary>
        ''' The two flags come first: NDTRequestIsComplete at column 1 and NDTRequestIsCancelled at
        ''' column 4. They are separate Booleans, and both are passed on every add.
        ''' </summary>
        Public Function AddaNDTRequestRow(NDTRequestIsComplete As Boolean, NDTRequestDate As Date, WeldID As Integer, NDTRequestIsCancelled As Boolean, NDTRequestComment As String, NDTRequestWeldNo As String, NDTRequestSpoolNo As String, NDTRequestDrawing As String, NDTRequestOD As Double, NDTRequestWT As Double, NDTRequestMaterial As String, NDTRequestWPS As String, NDTRequestWelderCode As String, NDTRequestWeldPass As String, NDTRequestNDTType As String, NDTRequestJobID As Integer, NDTRequestLocation As String, NDTRequestVisual As Double, NDTRequestProductionTest As String, NDTRequestCode As String, NDTRequestType As String) As aNDTRequestRow
            ' Twenty-one values. The Date goes to column 2, OD and WT to columns 9 and 10, and
            ' NDTRequestType to column 21.
            Return AddRowOf(NDTRequestIsComplete, NDTRequestDate, WeldID, NDTRequestIsCancelled, NDTRequestComment, NDTRequestWeldNo, NDTRequestSpoolNo, NDTRequestDrawing, NDTRequestOD, NDTRequestWT, NDTRequestMaterial, NDTRequestWPS, NDTRequestWelderCode, NDTRequestWeldPass, NDTRequestNDTType, NDTRequestJobID, NDTRequestLocation, NDTRequestVisual, NDTRequestProductionTest, NDTRequestCode, NDTRequestType)
        End Function
    End Class

    ''' <summary>
    ''' Has setters for fifteen of the twenty-one non-key columns. IsComplete, Date, WeldID, WeldNo,
    ''' Drawing and JobID have none.
    ''' </summary>
    Public Class aNDTRequestRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property NDTRequestCode As String
            Set(value As String)
                Me("NDTRequestCode") = value
            End Set
        End Property
        Public WriteOnly Property NDTRequestComment As String
            Set(value As String)
                Me("NDTRequestComment") = value
            End Set
        End Property
        ''' <summary>
        ''' Setting this flag leaves NDTRequestIsComplete alone, because that column has no setter
        ''' here.
        ''' </summary>
        Public WriteOnly Property NDTRequestIsCancelled As Boolean
            Set(value As Boolean)
                Me("NDTRequestIsCancelled") = value
            End Set
        End Property
        Public WriteOnly Property NDTRequestLocation As String
            Set(value As String)
                Me("NDTRequestLocation") = value
            End Set
        End Property
        Public WriteOnly Property NDTRequestMaterial As String
            Set(value As String)
                Me("NDTRequestMaterial") = value
            End Set
        End Property
        ''' <summary>
        ''' Writes column 15. The similarly named NDTRequestType setter further down writes column
        ''' 21.
        ''' </summary>
        Public WriteOnly Property NDTRequestNDTType As String
            Set(value As String)
                Me("NDTRequestNDTType") = value
            End Set
        End Property
        Public WriteOnly Property NDTRequestOD As Double
            Set(value As Double)
                Me("NDTRequestOD") = value
            End Set
        End Property
        Public WriteOnly Property NDTRequestProductionTest As String
            Set(value As String)
                Me("NDTRequestProductionTest") = value
            End Set
        End Property
        Public WriteOnly Property NDTRequestSpoolNo As String
            Set(value As String)
                Me("NDTRequestSpoolNo") = value
            End Set
        End Property
        ''' <summary>
        ''' Writes column 21, not NDTRequestNDTType.
        ''' </summary>
        Public WriteOnly Property NDTRequestType As String
            Set(value As String)
                Me("NDTRequestType") = value
            End Set
        End Property
        ''' <summary>
        ''' A Double column, despite its name sitting among text fields.
        ''' </summary>
        Public WriteOnly Property NDTRequestVisual As Double
            Set(value As Double)
                Me("NDTRequestVisual") = value
            End Set
        End Property
        Public WriteOnly Property NDTRequestWPS As String
            Set(value As String)
                Me("NDTRequestWPS") = value
            End Set
        End Property
        Public WriteOnly Property NDTRequestWT As Double
            Set(value As Double)
                Me("NDTRequestWT") = value
            End Set
        End Property
        Public WriteOnly Property NDTRequestWeldPass As String
            Set(value As String)
                Me("NDTRequestWeldPass") = value
            End Set
        End Property
        Public WriteOnly Property NDTRequestWelderCode As String
            Set(value As String)
                Me("NDTRequestWelderCode") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Loads NDT requests by their key column.
    ''' </summary>
    Public Class aNDTRequestDataAdapter : Inherits TableAdapterBase(Of aNDTRequestDataTable)
        Public Function Fill(ds As DataSet, NDTRequestID As Object) As Integer
            ' Passes the key name and value straight to FillBy.
            Return FillBy(ds, "NDTRequestID", NDTRequestID)
        End Function
    End Class

    ''' <summary>
    ''' Holds job sections.
    ''' </summary>
    Public Class aJobSectionsDataSet : Inherits TypedDataSet
        Public ReadOnly aJobSections As aJobSectionsDataTable = AddTable(New aJobSectionsDataTable())
    End Class

    Public Class aJobSectionsDataTable : Inherits TypedTable(Of aJobSectionsRow)
        Public Sub New()
            ' JobID, then the description (s), then a Boolean selection flag.
            MyBase.New("JobSectionID id, JobID i, JobSectionDescription s, JobSectionSelect b")
        End Sub
        ''' <summary>
        ''' Three parameters in spec order.
        ''' </summary>
        Public Function AddaJobSectionsRow(JobID As Integer, JobSectionDescription As String, JobSectionSelect As Boolean) As aJobSectionsRow
            Return AddRowOf(JobID, JobSectionDescription, JobSectionSelect)
        End Function
    End Class

    ''' <summary>
    ''' Has setters for the description and the selection flag. JobID has none.
    ''' </summary>
    Public Class aJobSectionsRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public WriteOnly Property JobSectionDescription As String
            Set(value As String)
                Me("JobSectionDescription") = value
            End Set
        End Property
        ''' <summary>
        ''' Each toggle marks the row Modified, so a later Update writes back every section whose
        ''' flag was set, even when the new value equals the old one.
        ''' </summary>
        Public WriteOnly Property JobSectionSelect As Boolean
            Set(value As Boolean)
                Me("JobSectionSelect") = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Loads job sections by their key column.
    ''' </summary>
    Public Class aJobSectionsDataAdapter : Inherits TableAdapterBase(Of aJobSectionsDataTable)
        Public Function Fill(ds As DataSet, JobSectionID As Object) As Integer
            ' The literal is the key name used in aJobSectionsDataTable, the same name
            ' aQuoteSummaryDataTable uses for its last column.
            Return FillBy(ds, "JobSectionID", JobSectionID)
        End Function
    End Class

    ''' <summary>
    ''' Holds the links between contacts and users.
    ''' </summary>
    Public Class aContactUserLnkDataSet : Inherits TypedDataSet
        Public ReadOnly aContactUserLnk As aContactUserLnkDataTable = AddTable(New aContactUserLnkDataTable())
    End Class

    Public Class aContactUserLnkDataTable : Inherits TypedTable(Of aContactUserLnkRow)
        Public Sub New()
            ' ContactID is column 1 and UserID column 2, both Integer.
            MyBase.New("ContactUserLnkID id, ContactID i, UserID i")
        End Sub
        ''' <summary>
        ''' Swapping the two Integer arguments compiles and links the wrong contact and user.
        ''' </summary>
        Public Function AddaContactUserLnkRow(ContactID As Integer, UserID As Integer) As aContactUserLnkRow
            Return AddRowOf(ContactID, UserID)
        End Function
    End Class

    ''' <summary>
    ''' Has no setters, so a link's ids change only through the indexer.
    ''' </summary>
    Public Class aContactUserLnkRow : Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

    ''' <summary>
    ''' Declares no Fill of its own, like the weld-type and pass adapters.
    ''' </summary>
    Public Class aContactUserLnkDataAdapter : Inherits TableAdapterBase(Of aContactUserLnkDataTable)
    End Class

End Namespace
