-- Database schema of the program, SQL Server dialect kept to what the SQL Server stand-in
-- (stubs/SqlServer, executing on SQLite) accepts. Specification: notes/data-layer.md.
-- Tables first (column order = ordinal order the code relies on), then views, then seed rows.
-- No foreign key constraints: the code writes 0 and -1 into reference columns.
-- Views carry their filter columns as trailing columns where the code does not read them.
-- xLicenses and xLicenseServer stay empty: a new database opens at the licence screen.

CREATE TABLE xConfigurations (
    ConfigurationKey nvarchar(255) NOT NULL PRIMARY KEY,
    ConfigurationValue nvarchar(max) NOT NULL DEFAULT '',
    ConfigurationPC nvarchar(100) NOT NULL DEFAULT ''
);

CREATE TABLE xUsers (
    UserID int IDENTITY(1,1) PRIMARY KEY,
    UserName nvarchar(50) NOT NULL DEFAULT '',
    UserPassword nvarchar(100) NOT NULL DEFAULT '',
    UserIsActive bit NOT NULL DEFAULT 0,
    PrivilegeID int NOT NULL DEFAULT 0
);

CREATE TABLE xPrivileges (
    PrivilegeID int IDENTITY(1,1) PRIMARY KEY,
    PrivilegeLevel int NOT NULL DEFAULT 0,
    PrivilegeDescription nvarchar(100) NOT NULL DEFAULT ''
);

CREATE TABLE xCompanies (
    CompanyID int IDENTITY(1,1) PRIMARY KEY,
    CompanyCode nvarchar(50) NOT NULL DEFAULT '',
    CompanyName nvarchar(255) NOT NULL DEFAULT '',
    CompanyABN nvarchar(50) NOT NULL DEFAULT '',
    CompanyDate datetime NULL,
    CompanyIsActive bit NOT NULL DEFAULT 0,
    CompanyNote nvarchar(max) NOT NULL DEFAULT '',
    CompanyTypeID int NOT NULL DEFAULT 0,
    CompanyWebsite nvarchar(255) NOT NULL DEFAULT '',
    CompanyEmail nvarchar(255) NOT NULL DEFAULT ''
);

CREATE TABLE xCompanyTypes (
    CompanyTypeID int IDENTITY(1,1) PRIMARY KEY,
    CompanyTypeName nvarchar(50) NOT NULL DEFAULT '',
    CompanyTypeShow bit NOT NULL DEFAULT 0
);

CREATE TABLE xAddressTypes (
    AddressTypeID int IDENTITY(1,1) PRIMARY KEY,
    AddressTypeName nvarchar(50) NOT NULL DEFAULT '',
    AddressTypeShow bit NOT NULL DEFAULT 0
);

CREATE TABLE xSuburbs (
    SuburbID int IDENTITY(1,1) PRIMARY KEY,
    SuburbName nvarchar(100) NOT NULL DEFAULT ''
);

CREATE TABLE xPostcodes (
    PostcodeID int IDENTITY(1,1) PRIMARY KEY,
    PostcodeNumber nvarchar(20) NOT NULL DEFAULT ''
);

CREATE TABLE xStates (
    StateID int IDENTITY(1,1) PRIMARY KEY,
    StateName nvarchar(100) NOT NULL DEFAULT ''
);

CREATE TABLE xCountries (
    CountryID int IDENTITY(1,1) PRIMARY KEY,
    CountryCode nvarchar(10) NOT NULL DEFAULT '',
    CountryName nvarchar(100) NOT NULL DEFAULT ''
);

CREATE TABLE xAddresses (
    AddressID int IDENTITY(1,1) PRIMARY KEY,
    AddressLine1 nvarchar(255) NOT NULL DEFAULT '',
    AddressLine2 nvarchar(255) NOT NULL DEFAULT '',
    AddressTypeID int NOT NULL DEFAULT 0,
    SuburbID int NOT NULL DEFAULT 0,
    StateID int NOT NULL DEFAULT 0,
    PostcodeID int NOT NULL DEFAULT 0,
    CountryID int NOT NULL DEFAULT 0,
    CompanyID int NOT NULL DEFAULT 0
);

CREATE TABLE xSalutation (
    SalutationID int IDENTITY(1,1) PRIMARY KEY,
    SalutationName nvarchar(50) NOT NULL DEFAULT ''
);

CREATE TABLE xDefaults (
    DefaultID int IDENTITY(1,1) PRIMARY KEY,
    DefaultKey nvarchar(100) NOT NULL DEFAULT '',
    DefaultValue nvarchar(1000) NOT NULL DEFAULT ''
);

CREATE TABLE xStatus (
    StatusID int IDENTITY(1,1) PRIMARY KEY,
    StatusName nvarchar(50) NOT NULL DEFAULT ''
);

CREATE TABLE xContacts (
    ContactID int IDENTITY(1,1) PRIMARY KEY,
    ContactCode nvarchar(50) NOT NULL DEFAULT '',
    ContactPosition nvarchar(100) NOT NULL DEFAULT '',
    ContactFirstName nvarchar(100) NOT NULL DEFAULT '',
    ContactLastName nvarchar(100) NOT NULL DEFAULT '',
    ContactInitials nvarchar(20) NOT NULL DEFAULT '',
    ContactPhone1 nvarchar(50) NOT NULL DEFAULT '',
    ContactPhone2 nvarchar(50) NOT NULL DEFAULT '',
    ContactMobile nvarchar(50) NOT NULL DEFAULT '',
    ContactFax nvarchar(50) NOT NULL DEFAULT '',
    ContactEmail nvarchar(255) NOT NULL DEFAULT '',
    ContactNote nvarchar(max) NOT NULL DEFAULT '',
    ContactIsActive bit NOT NULL DEFAULT 0,
    SalutationID int NOT NULL DEFAULT 0,
    CompanyID int NOT NULL DEFAULT 0,
    DepartmentID int NOT NULL DEFAULT 0,
    ContactPicture varbinary(max) NULL
);

CREATE TABLE xLicenses (
    LicenseKey nvarchar(450) NOT NULL PRIMARY KEY,
    LicenseValue nvarchar(max) NOT NULL DEFAULT '',
    LicenseDate datetime NULL
);

CREATE TABLE xLicenseServer (
    LicenseServerKey nvarchar(100) NOT NULL PRIMARY KEY,
    LicenseServerValue nvarchar(255) NOT NULL DEFAULT '',
    LicenseServerDate datetime NULL
);

CREATE TABLE xDepartment (
    DepartmentID int IDENTITY(1,1) PRIMARY KEY,
    DepartmentCode nvarchar(50) NOT NULL DEFAULT '',
    DepartmentName nvarchar(100) NOT NULL DEFAULT '',
    DepartmentIsActive bit NOT NULL DEFAULT 0
);

CREATE TABLE xAttachment (
    AttachmentID int IDENTITY(1,1) PRIMARY KEY,
    ForeignID int NOT NULL DEFAULT 0,
    AttachmentFileName nvarchar(500) NOT NULL DEFAULT '',
    AttachmentTypeID int NOT NULL DEFAULT 0
);

CREATE TABLE xAttachmentType (
    AttachmentTypeID int IDENTITY(1,1) PRIMARY KEY,
    AttachmentTypeDescription nvarchar(100) NOT NULL DEFAULT '',
    AttachmentTypeIsActive bit NOT NULL DEFAULT 0
);

CREATE TABLE xErrorLogging (
    ErrorLoggingID int IDENTITY(1,1) PRIMARY KEY,
    ErrorLoggingDescription nvarchar(max) NOT NULL DEFAULT '',
    ErrorLoggingDate datetime NULL,
    UserID int NOT NULL DEFAULT 0
);

CREATE TABLE aJobs (
    JobID int IDENTITY(1,1) PRIMARY KEY,
    JobNumber nvarchar(50) NOT NULL DEFAULT '',
    JobRevision nvarchar(20) NOT NULL DEFAULT '',
    JobOrderNumber nvarchar(50) NOT NULL DEFAULT '',
    JobDescription nvarchar(255) NOT NULL DEFAULT '',
    JobDate datetime NULL,
    ConstructionCodeID int NOT NULL DEFAULT 0,
    MaterialID int NOT NULL DEFAULT 0,
    StatusID int NOT NULL DEFAULT 0,
    JobNote nvarchar(max) NOT NULL DEFAULT '',
    CompanyID int NOT NULL DEFAULT 0,
    JobContactID int NOT NULL DEFAULT 0,
    JobPhone nvarchar(50) NOT NULL DEFAULT '',
    JobEmail nvarchar(255) NOT NULL DEFAULT '',
    SupervisorID int NOT NULL DEFAULT 0,
    JobIsSurfaceRequired bit NOT NULL DEFAULT 0,
    JobSurfaceType nvarchar(50) NOT NULL DEFAULT '',
    JobIsHydroRequired bit NOT NULL DEFAULT 0,
    JobHydroType nvarchar(50) NOT NULL DEFAULT ''
);

CREATE TABLE aMaterials (
    MaterialID int IDENTITY(1,1) PRIMARY KEY,
    MaterialDescription nvarchar(100) NOT NULL DEFAULT ''
);

CREATE TABLE aConstructionCodes (
    ConstructionCodeID int IDENTITY(1,1) PRIMARY KEY,
    ConstructionCodeDescription nvarchar(100) NOT NULL DEFAULT ''
);

CREATE TABLE aTestTypes (
    TestTypeID int IDENTITY(1,1) PRIMARY KEY,
    TestTypeDescription nvarchar(50) NOT NULL DEFAULT ''
);

CREATE TABLE aTests (
    TestID int IDENTITY(1,1) PRIMARY KEY,
    TestDescription nvarchar(50) NOT NULL DEFAULT '',
    TestWeldType nvarchar(50) NOT NULL DEFAULT '',
    TestTypeID int NOT NULL DEFAULT 0
);

CREATE TABLE aProcedures (
    ProcedureID int IDENTITY(1,1) PRIMARY KEY,
    ProcedureDescription nvarchar(100) NOT NULL DEFAULT '',
    ProcedureIsActive bit NOT NULL DEFAULT 1
);

CREATE TABLE aProcesses (
    ProcessID int IDENTITY(1,1) PRIMARY KEY,
    ProcessDescription nvarchar(100) NOT NULL DEFAULT '',
    ProcessIsActive bit NOT NULL DEFAULT 1
);

CREATE TABLE aEmployeeProcedures (
    EmployeeProcedureID int IDENTITY(1,1) PRIMARY KEY,
    ContactID int NOT NULL DEFAULT 0,
    ProcedureID int NOT NULL DEFAULT 0,
    EmployeeProcedureExpireDate datetime NULL,
    EmployeeProcedureIsExpired bit NOT NULL DEFAULT 0
);

CREATE TABLE aPartCategories (
    PartCategoryID int IDENTITY(1,1) PRIMARY KEY,
    PartCategoryDescription nvarchar(100) NOT NULL DEFAULT ''
);

CREATE TABLE aParts (
    PartID int IDENTITY(1,1) PRIMARY KEY,
    PartNumber nvarchar(100) NOT NULL DEFAULT '',
    PartName nvarchar(255) NOT NULL DEFAULT '',
    PartDescription nvarchar(255) NOT NULL DEFAULT '',
    PartIsActive bit NOT NULL DEFAULT 0,
    PartLastPurchasePrice float NOT NULL DEFAULT 0,
    PartLastPurchaseDate datetime NULL,
    PartMYOBNumber nvarchar(50) NOT NULL DEFAULT '',
    PartQuantityOnHand float NOT NULL DEFAULT 0,
    PartMainCategory nvarchar(100) NOT NULL DEFAULT '',
    PartSubCategory1 nvarchar(100) NOT NULL DEFAULT '',
    PartSubCategory2 nvarchar(100) NOT NULL DEFAULT '',
    PartSubCategory3 nvarchar(100) NOT NULL DEFAULT '',
    PartSubCategory4 nvarchar(100) NOT NULL DEFAULT '',
    PartSubCategory5 nvarchar(100) NOT NULL DEFAULT '',
    PartBatchNumberRequired bit NOT NULL DEFAULT 0,
    PartHeatCertRequired bit NOT NULL DEFAULT 0,
    PartReserved int NOT NULL DEFAULT 0,
    PartCategoryID int NOT NULL DEFAULT 0,
    MeasureUnitID int NOT NULL DEFAULT 0
);

CREATE TABLE aEquipment (
    EquipmentID int IDENTITY(1,1) PRIMARY KEY,
    EquipmentCode nvarchar(50) NOT NULL DEFAULT '',
    EquipmentDescription nvarchar(255) NOT NULL DEFAULT '',
    EquipmentIsActive bit NOT NULL DEFAULT 0,
    EquipmentRate float NOT NULL DEFAULT 0
);

CREATE TABLE aJobTests (
    JobTestID int IDENTITY(1,1) PRIMARY KEY,
    JobID int NOT NULL DEFAULT 0,
    TestID int NOT NULL DEFAULT 0,
    JobTestPercentage float NOT NULL DEFAULT 0
);

CREATE TABLE aChargeType (
    ChargeTypeID int IDENTITY(1,1) PRIMARY KEY,
    ChargeTypeDescription nvarchar(100) NOT NULL DEFAULT '',
    ChargeTypeRate float NOT NULL DEFAULT 0,
    ChargeTypeHyRate float NOT NULL DEFAULT 0,
    ChargeTypeGroup nvarchar(50) NOT NULL DEFAULT '',
    ChargeTypeOrder int NOT NULL DEFAULT 0,
    ChargeTypeCategory nvarchar(50) NOT NULL DEFAULT ''
);

CREATE TABLE aClientSupply (
    ClientSupplyID int IDENTITY(1,1) PRIMARY KEY,
    ClientSupplySupplier nvarchar(255) NOT NULL DEFAULT '',
    ClientSupplyDate datetime NULL,
    ClientSupplyDeliveryDocket nvarchar(50) NOT NULL DEFAULT '',
    ClientSupplyInvoiceNo nvarchar(50) NOT NULL DEFAULT '',
    ClientSupplyPartNumber nvarchar(100) NOT NULL DEFAULT '',
    ClientSupplyPartDescription nvarchar(255) NOT NULL DEFAULT '',
    ClientSupplyHeatNumber nvarchar(50) NOT NULL DEFAULT '',
    ClientSupplyQuantity float NOT NULL DEFAULT 0,
    ClientSupplyQuantityUsed float NOT NULL DEFAULT 0,
    ClientSupplyIsReturn bit NOT NULL DEFAULT 0,
    ClientSupplyReturnDate datetime NULL,
    JobID int NOT NULL DEFAULT 0
);

CREATE TABLE aHydroHours (
    HydroHourID int IDENTITY(1,1) PRIMARY KEY,
    HydroHourDate datetime NULL,
    HydroHourTask nvarchar(255) NOT NULL DEFAULT '',
    HydroHourQuantity float NOT NULL DEFAULT 0,
    ChargeTypeID int NOT NULL DEFAULT 0,
    JobID int NOT NULL DEFAULT 0,
    HydroName nvarchar(50) NOT NULL DEFAULT ''
);

CREATE TABLE aHydroSummary (
    HydroSummaryID int IDENTITY(1,1) PRIMARY KEY,
    JobID int NOT NULL DEFAULT 0,
    ChargeTypeID int NOT NULL DEFAULT 0,
    HydroSummaryCharge float NOT NULL DEFAULT 0,
    HydroSummaryQuantity float NOT NULL DEFAULT 0,
    HydroSummaryQuoteUnit float NOT NULL DEFAULT 0,
    HydroSummaryVariance float NOT NULL DEFAULT 0,
    HydroSummaryTotal float NOT NULL DEFAULT 0,
    HydroSummaryVarianceTotal float NOT NULL DEFAULT 0
);

CREATE TABLE aVariationMaterials (
    VariationMaterialID int IDENTITY(1,1) PRIMARY KEY,
    VariationMaterialPO nvarchar(50) NOT NULL DEFAULT '',
    VariationMaterialDate datetime NULL,
    VariationMaterialDD nvarchar(50) NOT NULL DEFAULT '',
    VariationMaterialSupplierID int NOT NULL DEFAULT 0,
    VariationMaterialPart nvarchar(255) NOT NULL DEFAULT '',
    VariationMaterialHeatNo nvarchar(50) NOT NULL DEFAULT '',
    VariationMaterialHeatCert nvarchar(50) NOT NULL DEFAULT '',
    VariationMaterialQuantity float NOT NULL DEFAULT 0,
    VaiationMaterialAmount float NOT NULL DEFAULT 0,
    VariationMaterialCostEx float NOT NULL DEFAULT 0,
    VariationMaterialCostInc float NOT NULL DEFAULT 0,
    JobID int NOT NULL DEFAULT 0
);

CREATE TABLE aWorkHours (
    WorkHourID int IDENTITY(1,1) PRIMARY KEY,
    WorkHourDate datetime NULL,
    WorkHourTask nvarchar(255) NOT NULL DEFAULT '',
    WorkHourQuantity float NOT NULL DEFAULT 0,
    ChargeTypeID int NOT NULL DEFAULT 0,
    JobID int NOT NULL DEFAULT 0,
    WorkHourName nvarchar(50) NOT NULL DEFAULT ''
);

CREATE TABLE aWorkSummary (
    WorkSummaryID int IDENTITY(1,1) PRIMARY KEY,
    JobID int NOT NULL DEFAULT 0,
    ChargeTypeID int NOT NULL DEFAULT 0,
    WorkSummaryCharge decimal(18,4) NOT NULL DEFAULT 0,
    WorkSummaryQuantity decimal(18,4) NOT NULL DEFAULT 0,
    WorkSummaryQuotedUnit decimal(18,4) NOT NULL DEFAULT 0,
    WorkSummaryVariance decimal(18,4) NOT NULL DEFAULT 0,
    WorkSummaryTotal decimal(18,4) NOT NULL DEFAULT 0,
    WorkSummaryVarianceTotal decimal(18,4) NOT NULL DEFAULT 0
);

CREATE TABLE aVariations (
    VariationID int IDENTITY(1,1) PRIMARY KEY,
    VariationNumber int NOT NULL DEFAULT 0,
    VariationDate datetime NULL,
    VariationDescription nvarchar(255) NOT NULL DEFAULT '',
    VariationQuantity decimal(18,4) NOT NULL DEFAULT 0,
    ChargeTypeID int NOT NULL DEFAULT 0,
    JobID int NOT NULL DEFAULT 0,
    VariationName nvarchar(50) NOT NULL DEFAULT ''
);

CREATE TABLE aVariationsSummary (
    VariationSummaryID int IDENTITY(1,1) PRIMARY KEY,
    JobID int NOT NULL DEFAULT 0,
    ChargeTypeID int NOT NULL DEFAULT 0,
    VariationSummaryCharge decimal(18,4) NOT NULL DEFAULT 0,
    VariationSummaryQuantity decimal(18,4) NOT NULL DEFAULT 0,
    VariationSummaryQuoted decimal(18,4) NOT NULL DEFAULT 0,
    VariationSummaryVariance decimal(18,4) NOT NULL DEFAULT 0,
    VariationSummaryTotal decimal(18,4) NOT NULL DEFAULT 0,
    VariationSummaryVarianceTotal decimal(18,4) NOT NULL DEFAULT 0,
    VariationSummaryNumber int NOT NULL DEFAULT 0
);

CREATE TABLE aQuoteSections (
    QuoteSectionID int IDENTITY(1,1) PRIMARY KEY,
    QuoteSectionDescription nvarchar(100) NOT NULL DEFAULT '',
    QuoteSectionCode nvarchar(20) NOT NULL DEFAULT ''
);

CREATE TABLE aQuotes (
    QuoteID int IDENTITY(1,1) PRIMARY KEY,
    QuoteDescription nvarchar(255) NOT NULL DEFAULT '',
    QuoteOperation nvarchar(255) NOT NULL DEFAULT '',
    QuoteRate decimal(18,4) NOT NULL DEFAULT 0,
    QuoteUnit decimal(18,4) NOT NULL DEFAULT 0,
    QuoteExt decimal(18,4) NOT NULL DEFAULT 0,
    QuoteExtValue decimal(18,4) NOT NULL DEFAULT 0,
    QuoteSubbie decimal(18,4) NOT NULL DEFAULT 0,
    QuoteERW decimal(18,4) NOT NULL DEFAULT 0,
    QuoteLabour decimal(18,4) NOT NULL DEFAULT 0,
    QuoteGroup decimal(18,4) NOT NULL DEFAULT 0,
    QuoteOrder decimal(18,4) NOT NULL DEFAULT 0,
    QuoteSectionID int NOT NULL DEFAULT 0,
    JobSectionID int NOT NULL DEFAULT 0,
    QuoteTotal decimal(18,4) NULL DEFAULT 0
);

CREATE TABLE aQuoteMaterials (
    QuoteMaterialID int IDENTITY(1,1) PRIMARY KEY,
    PartID int NOT NULL DEFAULT 0,
    QuoteMaterialUnit float NOT NULL DEFAULT 0,
    QuoteMaterialUnitCost float NOT NULL DEFAULT 0,
    QuoteMaterialTotalCost float NOT NULL DEFAULT 0,
    QuoteMaterialSqm float NOT NULL DEFAULT 0,
    QuoteMaterialTotalSqm float NOT NULL DEFAULT 0,
    QuoteMaterialIsSelected bit NOT NULL DEFAULT 0,
    QuoteMaterialNotes nvarchar(max) NOT NULL DEFAULT '',
    QuoteMaterialMarkup float NOT NULL DEFAULT 0,
    JobSectionID int NOT NULL DEFAULT 0,
    JobID int NULL
);

CREATE TABLE aQuoteTemplates (
    QuoteTemplateID int IDENTITY(1,1) PRIMARY KEY
);

CREATE TABLE aQuoteSummary (
    QuoteSummaryID int IDENTITY(1,1) PRIMARY KEY,
    QuoteSummaryAdministration float NOT NULL DEFAULT 0,
    QuoteSummaryQualification float NOT NULL DEFAULT 0,
    QuoteSummaryFacility float NOT NULL DEFAULT 0,
    QuoteSummaryEquipment float NOT NULL DEFAULT 0,
    QuoteSummaryShopFabrication float NOT NULL DEFAULT 0,
    QuoteSummarySiteFabrication float NOT NULL DEFAULT 0,
    QuoteSummaryDemobilisation float NOT NULL DEFAULT 0,
    QuoteSummaryMaterial float NOT NULL DEFAULT 0,
    QuoteSummaryAdmin float NOT NULL DEFAULT 0,
    QuoteSummaryProfit float NOT NULL DEFAULT 0,
    QuoteSummaryContingency float NOT NULL DEFAULT 0,
    QuoteSummaryInsurance float NOT NULL DEFAULT 0,
    JobSectionID int NOT NULL DEFAULT 0,
    JobID int NULL
);

CREATE TABLE aSpools (
    SpoolID int IDENTITY(1,1) PRIMARY KEY,
    SpoolNumber nvarchar(50) NOT NULL DEFAULT '',
    SpoolDate datetime NULL,
    SpoolNote nvarchar(max) NOT NULL DEFAULT '',
    SpoolStatusID int NOT NULL DEFAULT 0,
    SpoolRevision nvarchar(20) NOT NULL DEFAULT '',
    SpoolDrawing nvarchar(100) NOT NULL DEFAULT '',
    SpoolIsHydroRequired bit NOT NULL DEFAULT 0,
    SpoolHydroType nvarchar(50) NOT NULL DEFAULT '',
    SpoolIsSurfaceRequired bit NOT NULL DEFAULT 0,
    SpoolSurfaceType nvarchar(50) NOT NULL DEFAULT '',
    SpoolIsPWHTRequired bit NOT NULL DEFAULT 0,
    SpoolPWHTType nvarchar(50) NOT NULL DEFAULT '',
    SpoolCompletedDate datetime NULL,
    SpoolHasHistory bit NOT NULL DEFAULT 0,
    SpoolIsVisualCheck bit NOT NULL DEFAULT 0,
    JobID int NOT NULL DEFAULT 0
);

CREATE TABLE aJobParts (
    JobPartID int IDENTITY(1,1) PRIMARY KEY,
    PartID int NOT NULL DEFAULT 0,
    JobID int NOT NULL DEFAULT 0,
    JobPartHeatNumber nvarchar(50) NOT NULL DEFAULT '',
    JobPartHeatCertificate nvarchar(50) NOT NULL DEFAULT '',
    JobPartCertificateIndex nvarchar(50) NOT NULL DEFAULT '',
    JobPartBatchNumber nvarchar(50) NOT NULL DEFAULT '',
    JobPartIsReceived bit NOT NULL DEFAULT 0,
    JobPartIsCancelled bit NOT NULL DEFAULT 0,
    JobPartDispatchNumber nvarchar(50) NOT NULL DEFAULT '',
    JobPartIsStore bit NOT NULL DEFAULT 0,
    JobPartWeld1 int NOT NULL DEFAULT 0,
    JobPartWeld2 int NOT NULL DEFAULT 0,
    JobPartWeld3 int NOT NULL DEFAULT 0,
    JobPartWeld4 int NOT NULL DEFAULT 0,
    JobPartWeld5 int NOT NULL DEFAULT 0,
    JobPartIsOrdered bit NOT NULL DEFAULT 0,
    JobPartIsInvoiced bit NOT NULL DEFAULT 0,
    JobPartLength float NOT NULL DEFAULT 0,
    JobPartIsClientSupplied bit NOT NULL DEFAULT 0,
    JobPartSpoolID int NOT NULL DEFAULT 0,
    JobPartOrderID int NOT NULL DEFAULT 0,
    JobPartInvoiceID int NOT NULL DEFAULT 0
);

CREATE TABLE aSpoolTests (
    SpoolTestID int IDENTITY(1,1) PRIMARY KEY,
    SpoolID int NOT NULL DEFAULT 0,
    TestID int NOT NULL DEFAULT 0
);

CREATE TABLE aWelds (
    WeldID int IDENTITY(1,1) PRIMARY KEY,
    WeldNumber nvarchar(20) NOT NULL DEFAULT '',
    SpoolID int NOT NULL DEFAULT 0,
    WeldDate datetime NULL,
    WeldNote nvarchar(max) NOT NULL DEFAULT '',
    WeldStatus int NOT NULL DEFAULT 0,
    WeldHasHistory bit NOT NULL DEFAULT 0,
    WeldIsActive bit NOT NULL DEFAULT 0,
    WeldCompleteDate datetime NULL,
    WeldIsInspected bit NOT NULL DEFAULT 0,
    WeldInspectedDate datetime NULL,
    WeldIsNDTRequired bit NOT NULL DEFAULT 0,
    WeldNDTID int NOT NULL DEFAULT 0,
    WeldNDTReportLocation nvarchar(255) NOT NULL DEFAULT '',
    WeldNDTReportName nvarchar(255) NOT NULL DEFAULT '',
    WeldNDTResultPass bit NOT NULL DEFAULT 0,
    WeldNDTResultDNC bit NOT NULL DEFAULT 0,
    WeldDrawing nvarchar(100) NOT NULL DEFAULT '',
    WeldProcessID int NOT NULL DEFAULT 0,
    WeldProcedureID int NOT NULL DEFAULT 0,
    WeldPart1ID int NOT NULL DEFAULT 0,
    WeldPart1Description nvarchar(255) NOT NULL DEFAULT '',
    WeldPart1HeatNumber nvarchar(50) NOT NULL DEFAULT '',
    WeldPart1HeatCert nvarchar(50) NOT NULL DEFAULT '',
    WeldPart1Index int NOT NULL DEFAULT 0,
    WeldPart1BatchNumber nvarchar(50) NOT NULL DEFAULT '',
    WeldPart2ID int NOT NULL DEFAULT 0,
    WeldPart2Description nvarchar(255) NOT NULL DEFAULT '',
    WeldPart2HeatNumber nvarchar(50) NOT NULL DEFAULT '',
    WeldPart2HeatCert nvarchar(50) NOT NULL DEFAULT '',
    WeldPart2Index int NOT NULL DEFAULT 0,
    WeldPart2BatchNumber nvarchar(50) NOT NULL DEFAULT '',
    WeldOrder int NOT NULL DEFAULT 0,
    WeldTypeID int NOT NULL DEFAULT 0
);

CREATE TABLE aWeldTypes (
    WeldTypeID int IDENTITY(1,1) PRIMARY KEY,
    WeldTypeDescription nvarchar(50) NOT NULL DEFAULT ''
);

CREATE TABLE aPasses (
    PassID int IDENTITY(1,1) PRIMARY KEY,
    PassDescription nvarchar(50) NOT NULL DEFAULT ''
);

CREATE TABLE aWeldEmployeeLink (
    WeldEmployeeLinkID int IDENTITY(1,1) PRIMARY KEY,
    WeldID int NOT NULL DEFAULT 0,
    WeldEmployeeLinkEmployeeID int NOT NULL DEFAULT 0,
    WeldEmployeeLinkProcessID int NOT NULL DEFAULT 0,
    WeldEmployeeLinkPassID int NOT NULL DEFAULT 0
);

CREATE TABLE aWeldTests (
    WeldTestID int IDENTITY(1,1) PRIMARY KEY,
    WeldTestTestID int NOT NULL DEFAULT 0,
    WeldID int NOT NULL DEFAULT 0
);

CREATE TABLE aMeasureUnits (
    MeasureUnitID int IDENTITY(1,1) PRIMARY KEY,
    MeasureUnitDescription nvarchar(50) NOT NULL DEFAULT ''
);

CREATE TABLE aLocations (
    LocationID int IDENTITY(1,1) PRIMARY KEY,
    LocationDescription nvarchar(100) NOT NULL DEFAULT ''
);

CREATE TABLE aInventory (
    InventoryID int IDENTITY(1,1) PRIMARY KEY,
    PartID int NOT NULL DEFAULT 0,
    InventoryQuantityOnHand int NOT NULL DEFAULT 0,
    InventoryOnOrder int NOT NULL DEFAULT 0,
    InventoryAssigned bit NOT NULL DEFAULT 0,
    InventoryMinimumLevel int NOT NULL DEFAULT 0,
    InventoryMaximumLevel int NOT NULL DEFAULT 0,
    LocationID int NOT NULL DEFAULT 0,
    InventoryHeatNo nvarchar(50) NOT NULL DEFAULT '',
    InventoryHeatCert nvarchar(50) NOT NULL DEFAULT '',
    InventoryBatchNo nvarchar(50) NOT NULL DEFAULT ''
);

CREATE TABLE aOrderParts (
    OrderPartID int IDENTITY(1,1) PRIMARY KEY,
    PartID int NOT NULL DEFAULT 0,
    OrderID int NOT NULL DEFAULT 0,
    OrderPartIsCommitted bit NOT NULL DEFAULT 0,
    OrderPartQuantity float NOT NULL DEFAULT 0,
    OrderPartReceiveQuantity int NOT NULL DEFAULT 0,
    OrderPartBackOrderQuantity int NOT NULL DEFAULT 0
);

CREATE TABLE aOrders (
    OrderID int IDENTITY(1,1) PRIMARY KEY,
    OrderDescription nvarchar(255) NOT NULL DEFAULT '',
    OrderNumber nvarchar(50) NOT NULL DEFAULT '',
    OrderDate datetime NULL,
    OrderSupplierID int NOT NULL DEFAULT 0,
    OrderComplete bit NOT NULL DEFAULT 0
);

CREATE TABLE aOrderJobs (
    OrderJobsID int IDENTITY(1,1) PRIMARY KEY,
    OrderID int NOT NULL DEFAULT 0,
    JobID int NOT NULL DEFAULT 0,
    OrderJobsNote nvarchar(max) NOT NULL DEFAULT ''
);

CREATE TABLE aOrderSuppliers (
    OrderSuppliersID int IDENTITY(1,1) PRIMARY KEY,
    OrderID int NOT NULL DEFAULT 0,
    OrderSuppliersSupplierID int NOT NULL DEFAULT 0,
    OrderSuppliersPrimary bit NOT NULL DEFAULT 0,
    OrderSuppliersNote nvarchar(max) NOT NULL DEFAULT '',
    OrderSuppliersIsEmailed bit NOT NULL DEFAULT 0,
    OrderSuppliersEmailedDate datetime NULL,
    OrderSuppliersIsFollowup bit NOT NULL DEFAULT 0,
    OrderSuppliersFollowupDate datetime NULL
);

CREATE TABLE aTraceability (
    TraceabilityID int IDENTITY(1,1) PRIMARY KEY,
    JobID int NOT NULL DEFAULT 0,
    TraceabilityWeldNumber nvarchar(20) NOT NULL DEFAULT '',
    TraceabilityWeldDate datetime NULL,
    TraceabilityHeatCert nvarchar(100) NOT NULL DEFAULT '',
    TraceabilityPart nvarchar(255) NOT NULL DEFAULT '',
    TraceabilityHeatNo nvarchar(100) NOT NULL DEFAULT '',
    TraceabilityPartUniqID nvarchar(50) NOT NULL DEFAULT '',
    TraceabilityHeatIndex nvarchar(50) NOT NULL DEFAULT '',
    TraceabilityIsVisual bit NOT NULL DEFAULT 0,
    TraceabilityRT nvarchar(10) NOT NULL DEFAULT '',
    TraceabilityMP nvarchar(10) NOT NULL DEFAULT '',
    TraceabilityUT nvarchar(10) NOT NULL DEFAULT '',
    TraceabilityNDTReportNo nvarchar(255) NOT NULL DEFAULT '',
    TraceabilityNDTResult nvarchar(10) NOT NULL DEFAULT '',
    TraceabilityDrawing nvarchar(100) NOT NULL DEFAULT '',
    TraceabilitySpoolNumber nvarchar(50) NOT NULL DEFAULT '',
    TraceabilityWelderID1 nvarchar(100) NOT NULL DEFAULT '',
    TraceabilityWelderID2 nvarchar(100) NOT NULL DEFAULT '',
    TraceabilityWelderID3 nvarchar(100) NOT NULL DEFAULT '',
    TraceabilityWelderID4 nvarchar(100) NOT NULL DEFAULT '',
    TraceabilityPass1 nvarchar(100) NOT NULL DEFAULT '',
    TraceabilityPass2 nvarchar(100) NOT NULL DEFAULT '',
    TraceabilityPass3 nvarchar(100) NOT NULL DEFAULT '',
    TraceabilityPass4 nvarchar(100) NOT NULL DEFAULT '',
    TraceabilityProcess1 nvarchar(100) NOT NULL DEFAULT '',
    TraceabilityProcess2 nvarchar(100) NOT NULL DEFAULT '',
    TraceabilityProcess3 nvarchar(100) NOT NULL DEFAULT '',
    TraceabilityProcess4 nvarchar(100) NOT NULL DEFAULT '',
    TraceabilityBatch1 nvarchar(100) NOT NULL DEFAULT '',
    TraceabilityBatch2 nvarchar(100) NOT NULL DEFAULT '',
    TraceabilityBatch3 nvarchar(100) NOT NULL DEFAULT '',
    TraceabilityBatch4 nvarchar(100) NOT NULL DEFAULT '',
    TraceabilityProcedure nvarchar(100) NOT NULL DEFAULT ''
);

CREATE TABLE aNDTRequest (
    NDTRequestID int IDENTITY(1,1) PRIMARY KEY,
    NDTRequestIsComplete bit NOT NULL DEFAULT 0,
    NDTRequestDate datetime NULL,
    WeldID int NOT NULL DEFAULT 0,
    NDTRequestIsCancelled bit NOT NULL DEFAULT 0,
    NDTRequestComment nvarchar(max) NOT NULL DEFAULT '',
    NDTRequestWeldNo nvarchar(20) NOT NULL DEFAULT '',
    NDTRequestSpoolNo nvarchar(50) NOT NULL DEFAULT '',
    NDTRequestDrawing nvarchar(100) NOT NULL DEFAULT '',
    NDTRequestOD float NOT NULL DEFAULT 0,
    NDTRequestWT float NOT NULL DEFAULT 0,
    NDTRequestMaterial nvarchar(255) NOT NULL DEFAULT '',
    NDTRequestWPS nvarchar(100) NOT NULL DEFAULT '',
    NDTRequestWelderCode nvarchar(50) NOT NULL DEFAULT '',
    NDTRequestWeldPass nvarchar(50) NOT NULL DEFAULT '',
    NDTRequestNDTType nvarchar(100) NOT NULL DEFAULT '',
    NDTRequestJobID int NOT NULL DEFAULT 0,
    NDTRequestLocation nvarchar(255) NOT NULL DEFAULT '',
    NDTRequestVisual float NOT NULL DEFAULT 0,
    NDTRequestProductionTest nvarchar(100) NOT NULL DEFAULT '',
    NDTRequestCode nvarchar(100) NOT NULL DEFAULT '',
    NDTRequestType nvarchar(100) NOT NULL DEFAULT ''
);

CREATE TABLE aJobSections (
    JobSectionID int IDENTITY(1,1) PRIMARY KEY,
    JobID int NOT NULL DEFAULT 0,
    JobSectionDescription nvarchar(255) NOT NULL DEFAULT '',
    JobSectionSelect bit NOT NULL DEFAULT 0
);

CREATE TABLE aContactUserLnk (
    ContactUserLnkID int IDENTITY(1,1) PRIMARY KEY,
    ContactID int NOT NULL DEFAULT 0,
    UserID int NOT NULL DEFAULT 0
);

CREATE TABLE AdministrationParts (
    AdministrationPartID int IDENTITY(1,1) PRIMARY KEY,
    AdministrationPartDate datetime NULL,
    JobID int NOT NULL DEFAULT 0,
    PartID int NOT NULL DEFAULT 0,
    AdministrationPartQty decimal(18,4) NOT NULL DEFAULT 0,
    AdministrationPartOrderNo nvarchar(50) NOT NULL DEFAULT '',
    AdministrationPartInvoiceNo nvarchar(50) NOT NULL DEFAULT '',
    AdministrationPartIsReceived bit NOT NULL DEFAULT 0,
    AdministrationPartIsActive bit NOT NULL DEFAULT 0,
    AdministrationPartSupplierID int NOT NULL DEFAULT 0,
    AdministrationPartDD nvarchar(50) NOT NULL DEFAULT '',
    AdministrationPartHeatNo nvarchar(50) NOT NULL DEFAULT '',
    AdministrationPartHeatCert nvarchar(50) NOT NULL DEFAULT '',
    AdministrationPartAmount decimal(18,4) NOT NULL DEFAULT 0,
    AdministrationPartCostEx decimal(18,4) NOT NULL DEFAULT 0,
    AdministrationPartCostInc decimal(18,4) NOT NULL DEFAULT 0
);

CREATE VIEW vwConfigurations AS
SELECT ConfigurationKey, ConfigurationValue, ConfigurationPC FROM xConfigurations;

CREATE VIEW vwUsers AS
SELECT u.UserID, u.UserName, u.UserPassword, u.UserIsActive, u.PrivilegeID, p.PrivilegeDescription
FROM xUsers u LEFT OUTER JOIN xPrivileges p ON u.PrivilegeID = p.PrivilegeID;

CREATE VIEW vwPrivileges AS
SELECT PrivilegeID, PrivilegeLevel, PrivilegeDescription FROM xPrivileges;

CREATE VIEW vwCompanies AS
SELECT c.CompanyID, c.CompanyCode, c.CompanyName, c.CompanyABN, c.CompanyDate, c.CompanyIsActive, c.CompanyNote,
       t.CompanyTypeName, c.CompanyWebsite, c.CompanyEmail, t.CompanyTypeShow
FROM xCompanies c LEFT OUTER JOIN xCompanyTypes t ON c.CompanyTypeID = t.CompanyTypeID;

CREATE VIEW vwCompanyTypes AS
SELECT CompanyTypeID, CompanyTypeName, CompanyTypeShow FROM xCompanyTypes;

CREATE VIEW vwAddressTypes AS
SELECT AddressTypeID, AddressTypeName, AddressTypeShow FROM xAddressTypes;

CREATE VIEW vwcSuburbs AS
SELECT SuburbID, SuburbName FROM xSuburbs;

CREATE VIEW vwSuburbs AS
SELECT SuburbID, SuburbName FROM xSuburbs;

CREATE VIEW vwPostcodes AS
SELECT PostcodeID, PostcodeNumber FROM xPostcodes;

CREATE VIEW vwStates AS
SELECT StateID, StateName FROM xStates;

CREATE VIEW vwCountries AS
SELECT CountryID, CountryCode, CountryName FROM xCountries;

CREATE VIEW vwAddress AS
SELECT a.AddressID, t.AddressTypeName, a.AddressLine1, a.AddressLine2, s.SuburbName, p.PostcodeNumber, st.StateName,
       co.CountryName, a.AddressTypeID, a.CompanyID
FROM xAddresses a
LEFT OUTER JOIN xAddressTypes t ON a.AddressTypeID = t.AddressTypeID
LEFT OUTER JOIN xSuburbs s ON a.SuburbID = s.SuburbID
LEFT OUTER JOIN xPostcodes p ON a.PostcodeID = p.PostcodeID
LEFT OUTER JOIN xStates st ON a.StateID = st.StateID
LEFT OUTER JOIN xCountries co ON a.CountryID = co.CountryID;

CREATE VIEW vwSalute AS
SELECT SalutationID, SalutationName FROM xSalutation;

CREATE VIEW vwDefaults AS
SELECT DefaultID, DefaultKey, DefaultValue FROM xDefaults;

CREATE VIEW vwStatus AS
SELECT StatusID, StatusName FROM xStatus;

CREATE VIEW vwContacts AS
SELECT ContactID, ContactCode, ContactFirstName, ContactLastName, CompanyID FROM xContacts;

CREATE VIEW vwcContacts AS
SELECT c.ContactID, c.ContactFirstName, c.ContactLastName, d.DepartmentName, c.ContactPhone1, c.ContactMobile,
       c.ContactEmail, c.CompanyID
FROM xContacts c LEFT OUTER JOIN xDepartment d ON c.DepartmentID = d.DepartmentID;

CREATE VIEW vwCompanyInfoContacts AS
SELECT c.ContactID, c.ContactCode, c.ContactPosition, s.SalutationName, c.ContactFirstName, c.ContactLastName,
       c.ContactPhone1, c.ContactPhone2, c.ContactMobile, c.ContactFax, c.ContactEmail, c.ContactNote, c.CompanyID,
       c.ContactIsActive
FROM xContacts c LEFT OUTER JOIN xSalutation s ON c.SalutationID = s.SalutationID;

CREATE VIEW vwLicenses AS
SELECT LicenseKey, LicenseValue, LicenseDate FROM xLicenses;

CREATE VIEW vwDepartment AS
SELECT DepartmentID, DepartmentCode, DepartmentName, DepartmentIsActive FROM xDepartment;

CREATE VIEW vwAttachment AS
SELECT a.AttachmentID, a.ForeignID, t.AttachmentTypeDescription, a.AttachmentFileName, a.AttachmentTypeID
FROM xAttachment a LEFT OUTER JOIN xAttachmentType t ON a.AttachmentTypeID = t.AttachmentTypeID;

CREATE VIEW sAttachment AS
SELECT a.AttachmentID, a.AttachmentFileName, t.AttachmentTypeDescription, a.ForeignID
FROM xAttachment a LEFT OUTER JOIN xAttachmentType t ON a.AttachmentTypeID = t.AttachmentTypeID;

CREATE VIEW vwAttachmentType AS
SELECT AttachmentTypeID, AttachmentTypeDescription, AttachmentTypeIsActive FROM xAttachmentType;

CREATE VIEW avwConstructionCodes AS
SELECT ConstructionCodeID, ConstructionCodeDescription FROM aConstructionCodes;

CREATE VIEW avwMaterials AS
SELECT MaterialID, MaterialDescription FROM aMaterials;

CREATE VIEW avwTestTypes AS
SELECT TestTypeID, TestTypeDescription FROM aTestTypes;

CREATE VIEW avwTests AS
SELECT t.TestID, t.TestDescription, t.TestWeldType, y.TestTypeDescription
FROM aTests t LEFT OUTER JOIN aTestTypes y ON t.TestTypeID = y.TestTypeID;

CREATE VIEW avwProcedures AS
SELECT ProcedureID, ProcedureDescription FROM aProcedures;

CREATE VIEW avwProcesses AS
SELECT ProcessID, ProcessDescription FROM aProcesses;

CREATE VIEW avwcEmployeeProcedures AS
SELECT EmployeeProcedureID, ContactID, ProcedureID FROM aEmployeeProcedures;

CREATE VIEW avwEmployeeProcedures AS
SELECT e.EmployeeProcedureID, e.ProcedureID, p.ProcedureDescription, e.EmployeeProcedureExpireDate,
       e.EmployeeProcedureIsExpired, c.CompanyID, e.ContactID
FROM aEmployeeProcedures e
LEFT OUTER JOIN aProcedures p ON e.ProcedureID = p.ProcedureID
LEFT OUTER JOIN xContacts c ON e.ContactID = c.ContactID;

CREATE VIEW avwc1EmployeeProcedures AS
SELECT e.EmployeeProcedureID, c.ContactLastName, c.ContactFirstName, e.ProcedureID, e.EmployeeProcedureExpireDate,
       e.ContactID
FROM aEmployeeProcedures e LEFT OUTER JOIN xContacts c ON e.ContactID = c.ContactID;

CREATE VIEW avwPartCategoryCheck AS
SELECT PartCategoryID, PartCategoryDescription FROM aPartCategories;

CREATE VIEW avwPartCategories AS
SELECT PartCategoryID, PartCategoryDescription FROM aPartCategories;

CREATE VIEW avwPartCheckNumber AS
SELECT PartID, PartNumber FROM aParts;

CREATE VIEW avwEquipment AS
SELECT EquipmentID, EquipmentCode, EquipmentDescription, EquipmentRate, EquipmentIsActive FROM aEquipment;

CREATE VIEW avwJobTests AS
SELECT JobTestID, JobTestPercentage, JobID, TestID FROM aJobTests;

CREATE VIEW avwChargeType AS
SELECT ChargeTypeID, ChargeTypeDescription, ChargeTypeRate, ChargeTypeHyRate, ChargeTypeGroup, ChargeTypeOrder,
       ChargeTypeCategory
FROM aChargeType;

CREATE VIEW avwHydroHours AS
SELECT HydroHourID, HydroHourDate, HydroHourTask, ChargeTypeID, HydroHourQuantity, HydroName, JobID FROM aHydroHours;

CREATE VIEW avwHydroSummaryGetID AS
SELECT HydroSummaryID, HydroSummaryCharge, JobID, ChargeTypeID FROM aHydroSummary;

CREATE VIEW avwHydroSummary AS
SELECT h.HydroSummaryID, c.ChargeTypeDescription, c.ChargeTypeHyRate, h.HydroSummaryCharge, h.HydroSummaryQuantity,
       h.HydroSummaryQuoteUnit, h.HydroSummaryVariance, h.HydroSummaryTotal, h.HydroSummaryVarianceTotal, h.JobID
FROM aHydroSummary h LEFT OUTER JOIN aChargeType c ON h.ChargeTypeID = c.ChargeTypeID;

CREATE VIEW avwWorkHours AS
SELECT WorkHourID, WorkHourDate, WorkHourTask, ChargeTypeID, WorkHourQuantity, WorkHourName, JobID FROM aWorkHours;

CREATE VIEW avwWorkSummaryGetID AS
SELECT WorkSummaryID, WorkSummaryCharge, JobID, ChargeTypeID FROM aWorkSummary;

CREATE VIEW avwVariationMaterialCalcAmount AS
SELECT VariationMaterialID, VariationMaterialQuantity, VariationMaterialCostEx FROM aVariationMaterials;

CREATE VIEW avwVariationGetNextNumber AS
SELECT ISNULL(MAX(v.VariationNumber), 0) + 1 AS NextVariationNumber, j.JobID
FROM aJobs j LEFT OUTER JOIN aVariations v ON j.JobID = v.JobID
GROUP BY j.JobID;

CREATE VIEW avwVariation AS
SELECT v.VariationID, v.VariationNumber, v.VariationDate, v.VariationDescription, v.VariationQuantity, v.VariationName,
       c.ChargeTypeDescription, v.JobID
FROM aVariations v LEFT OUTER JOIN aChargeType c ON v.ChargeTypeID = c.ChargeTypeID;

CREATE VIEW avwVariationSummaryGetID AS
SELECT VariationSummaryID, VariationSummaryCharge, JobID, ChargeTypeID, VariationSummaryNumber FROM aVariationsSummary;

CREATE VIEW avwVariationSummary AS
SELECT VariationSummaryID, JobID, ChargeTypeID, VariationSummaryCharge, VariationSummaryQuantity, VariationSummaryQuoted,
       VariationSummaryVariance, VariationSummaryTotal, VariationSummaryVarianceTotal, VariationSummaryNumber
FROM aVariationsSummary;

CREATE VIEW avwVariationSummaryDG AS
SELECT s.VariationSummaryID, s.VariationSummaryNumber, c.ChargeTypeDescription, s.VariationSummaryCharge,
       s.VariationSummaryQuantity, s.VariationSummaryQuoted, s.VariationSummaryVariance, s.VariationSummaryTotal,
       s.VariationSummaryVarianceTotal, s.JobID, s.ChargeTypeID
FROM aVariationsSummary s LEFT OUTER JOIN aChargeType c ON s.ChargeTypeID = c.ChargeTypeID;

CREATE VIEW avwQuoteSections AS
SELECT QuoteSectionID, QuoteSectionDescription, QuoteSectionCode FROM aQuoteSections;

CREATE VIEW avwQuoteCheck AS
SELECT QuoteID, QuoteSectionID FROM aQuotes;

CREATE VIEW avwQuoteMaterialCheck AS
SELECT QuoteMaterialID, JobSectionID, PartID FROM aQuoteMaterials;

CREATE VIEW avwQuoteMaterials AS
SELECT q.QuoteMaterialID, q.PartID, p.PartNumber, q.QuoteMaterialUnit, q.QuoteMaterialUnitCost, q.QuoteMaterialMarkup,
       q.QuoteMaterialTotalCost, q.QuoteMaterialSqm, q.QuoteMaterialTotalSqm, q.QuoteMaterialNotes, q.JobSectionID
FROM aQuoteMaterials q LEFT OUTER JOIN aParts p ON q.PartID = p.PartID;

CREATE VIEW avwQuoteSummary AS
SELECT QuoteSummaryID, QuoteSummaryAdministration, QuoteSummaryQualification, QuoteSummaryFacility, QuoteSummaryEquipment,
       QuoteSummaryShopFabrication, QuoteSummarySiteFabrication, QuoteSummaryDemobilisation, QuoteSummaryMaterial,
       QuoteSummaryAdmin, QuoteSummaryProfit, QuoteSummaryContingency, QuoteSummaryInsurance, JobSectionID
FROM aQuoteSummary;

CREATE VIEW avwSpools AS
SELECT SpoolID, SpoolNumber, SpoolDate, SpoolRevision, SpoolDrawing, SpoolStatusID, JobID FROM aSpools;

CREATE VIEW avwJobParts AS
SELECT j.JobPartID, p.PartNumber, p.PartName, p.PartDescription, j.JobPartLength, j.JobPartWeld1, j.JobPartWeld2,
       j.JobPartWeld3, j.JobPartWeld4, j.JobPartWeld5, j.JobPartHeatCertificate, j.JobPartBatchNumber, j.JobID, j.PartID
FROM aJobParts j LEFT OUTER JOIN aParts p ON j.PartID = p.PartID;

CREATE VIEW avwSpoolTests AS
SELECT SpoolTestID, SpoolID, TestID FROM aSpoolTests;

CREATE VIEW avwWeldID AS
SELECT WeldID, SpoolID, WeldNumber FROM aWelds;

CREATE VIEW avwWeldOrder AS
SELECT WeldOrder, WeldID, WeldNumber, SpoolID FROM aWelds;

CREATE VIEW avwWeldNumber AS
SELECT WeldNumber, SpoolID, WeldHasHistory FROM aWelds;

CREATE VIEW avwWeldsAll AS
SELECT WeldID, WeldNumber, SpoolID, WeldDate, WeldNote, WeldStatus, WeldHasHistory, WeldIsActive, WeldCompleteDate,
       WeldIsInspected, WeldInspectedDate, WeldIsNDTRequired, WeldNDTID, WeldNDTReportLocation, WeldNDTReportName,
       WeldNDTResultPass, WeldNDTResultDNC, WeldDrawing, WeldProcessID, WeldProcedureID, WeldPart1ID,
       WeldPart1Description, WeldPart1HeatNumber, WeldPart1HeatCert, WeldPart1Index, WeldPart1BatchNumber, WeldPart2ID,
       WeldPart2Description, WeldPart2HeatNumber, WeldPart2HeatCert, WeldPart2Index, WeldPart2BatchNumber, WeldOrder,
       WeldTypeID
FROM aWelds;

CREATE VIEW avwWelds AS
SELECT WeldID, WeldNumber, WeldDate, WeldPart1ID, WeldPart1Description, WeldPart2ID, WeldPart2Description,
       WeldProcedureID, WeldTypeID, SpoolID, WeldOrder, WeldIsActive
FROM aWelds;

CREATE VIEW avwWeldType AS
SELECT WeldTypeID, WeldTypeDescription FROM aWeldTypes;

CREATE VIEW avwPasses AS
SELECT PassID, PassDescription FROM aPasses;

CREATE VIEW avwWeldEmployeeLink AS
SELECT WeldEmployeeLinkID, WeldEmployeeLinkEmployeeID, WeldEmployeeLinkProcessID, WeldEmployeeLinkPassID, WeldID
FROM aWeldEmployeeLink;

CREATE VIEW avwWeldTests AS
SELECT WeldTestID, WeldID, WeldTestTestID FROM aWeldTests;

CREATE VIEW avwMeasureUnits AS
SELECT MeasureUnitID, MeasureUnitDescription FROM aMeasureUnits;

CREATE VIEW avwLocations AS
SELECT LocationID, LocationDescription FROM aLocations;

CREATE VIEW avwOrderParts AS
SELECT o.OrderPartID, p.PartNumber, p.PartDescription, o.OrderPartQuantity, o.OrderID, o.PartID,
       o.OrderPartReceiveQuantity, o.OrderPartBackOrderQuantity
FROM aOrderParts o LEFT OUTER JOIN aParts p ON o.PartID = p.PartID;

CREATE VIEW avwOrdersBySupplier AS
SELECT OrderID, OrderDescription, OrderNumber, OrderDate, OrderSupplierID, OrderComplete FROM aOrders;

CREATE VIEW avwOrderGetID AS
SELECT OrderID, OrderNumber, OrderDescription FROM aOrders;

CREATE VIEW avwOrders AS
SELECT OrderID, OrderNumber, OrderDescription, OrderDate, OrderComplete FROM aOrders;

CREATE VIEW avwOrderJobs AS
SELECT o.OrderJobsID, j.JobNumber, j.JobDescription, j.JobDate, c.CompanyName, o.JobID, o.OrderID
FROM aOrderJobs o
LEFT OUTER JOIN aJobs j ON o.JobID = j.JobID
LEFT OUTER JOIN xCompanies c ON j.CompanyID = c.CompanyID;

CREATE VIEW avwOrderSuppliers AS
SELECT OrderSuppliersID, OrderID, OrderSuppliersSupplierID FROM aOrderSuppliers;

CREATE VIEW avwNDTRequest AS
SELECT NDTRequestID, NDTRequestIsComplete, NDTRequestDate, WeldID, NDTRequestIsCancelled, NDTRequestComment,
       NDTRequestWeldNo, NDTRequestSpoolNo, NDTRequestDrawing, NDTRequestOD, NDTRequestWT, NDTRequestMaterial,
       NDTRequestWPS, NDTRequestWelderCode, NDTRequestWeldPass, NDTRequestNDTType, NDTRequestJobID, NDTRequestLocation,
       NDTRequestVisual, NDTRequestProductionTest, NDTRequestCode, NDTRequestType
FROM aNDTRequest;

CREATE VIEW avwJobDetails AS
SELECT c.CompanyName, j.JobNumber, j.JobDescription, j.JobID
FROM aJobs j LEFT OUTER JOIN xCompanies c ON j.CompanyID = c.CompanyID;

CREATE VIEW avwContactUser AS
SELECT c.ContactID, c.ContactFirstName, c.ContactLastName, c.ContactPosition, c.ContactEmail, l.UserID
FROM aContactUserLnk l INNER JOIN xContacts c ON l.ContactID = c.ContactID;

-- Seed rows the code relies on (ids given explicitly where the code uses them).

INSERT INTO xCompanyTypes (CompanyTypeID, CompanyTypeName, CompanyTypeShow) VALUES (1, N'Default', 0);
INSERT INTO xCompanyTypes (CompanyTypeID, CompanyTypeName, CompanyTypeShow) VALUES (2, N'Customers', 1);
INSERT INTO xCompanyTypes (CompanyTypeID, CompanyTypeName, CompanyTypeShow) VALUES (3, N'Employees', 1);
INSERT INTO xCompanyTypes (CompanyTypeID, CompanyTypeName, CompanyTypeShow) VALUES (4, N'Suppliers', 1);

INSERT INTO xCompanies (CompanyID, CompanyCode, CompanyName, CompanyABN, CompanyDate, CompanyIsActive, CompanyNote, CompanyTypeID, CompanyWebsite, CompanyEmail)
VALUES (1, N'DEFAULT', N'My Company', N'', GETDATE(), 1, N'', 1, N'', N'');

INSERT INTO xStatus (StatusID, StatusName) VALUES (1, N'Active');
INSERT INTO xStatus (StatusID, StatusName) VALUES (3, N'Completed');
INSERT INTO xStatus (StatusID, StatusName) VALUES (5, N'Superseded');

INSERT INTO xCountries (CountryID, CountryCode, CountryName) VALUES (1, N'Aus', N'Australia');

INSERT INTO xSalutation (SalutationID, SalutationName) VALUES (1, N'Mr');
INSERT INTO xSalutation (SalutationID, SalutationName) VALUES (2, N'Mrs');
INSERT INTO xSalutation (SalutationID, SalutationName) VALUES (3, N'Miss');
INSERT INTO xSalutation (SalutationID, SalutationName) VALUES (4, N'Ms');

INSERT INTO xDefaults (DefaultID, DefaultKey, DefaultValue) VALUES (1, N'Save Path', N'Attachments');
INSERT INTO xDefaults (DefaultID, DefaultKey, DefaultValue) VALUES (2, N'State', N'');
INSERT INTO xDefaults (DefaultID, DefaultKey, DefaultValue) VALUES (3, N'Seed Number', N'1');

INSERT INTO xConfigurations (ConfigurationKey, ConfigurationValue, ConfigurationPC) VALUES (N'MYOBDatabase', N'myob', N'');
INSERT INTO xConfigurations (ConfigurationKey, ConfigurationValue, ConfigurationPC) VALUES (N'MYOBExecutable', N'', N'');
INSERT INTO xConfigurations (ConfigurationKey, ConfigurationValue, ConfigurationPC) VALUES (N'MYOBKEY', N'', N'');
INSERT INTO xConfigurations (ConfigurationKey, ConfigurationValue, ConfigurationPC) VALUES (N'MYOBPassword', N'myob', N'');
INSERT INTO xConfigurations (ConfigurationKey, ConfigurationValue, ConfigurationPC) VALUES (N'MYOBUserID', N'myob', N'');

INSERT INTO aTestTypes (TestTypeID, TestTypeDescription) VALUES (1, N'NDT');
INSERT INTO aTestTypes (TestTypeID, TestTypeDescription) VALUES (2, N'Hydro');
INSERT INTO aTestTypes (TestTypeID, TestTypeDescription) VALUES (3, N'Surface');
INSERT INTO aTestTypes (TestTypeID, TestTypeDescription) VALUES (4, N'PWHT');

INSERT INTO aTests (TestID, TestDescription, TestWeldType, TestTypeID) VALUES (1, N'MPI', N'', 1);
INSERT INTO aTests (TestID, TestDescription, TestWeldType, TestTypeID) VALUES (2, N'DPI', N'', 1);
INSERT INTO aTests (TestID, TestDescription, TestWeldType, TestTypeID) VALUES (3, N'UT', N'', 1);
INSERT INTO aTests (TestID, TestDescription, TestWeldType, TestTypeID) VALUES (4, N'RT', N'', 1);

INSERT INTO aChargeType (ChargeTypeID, ChargeTypeDescription, ChargeTypeRate, ChargeTypeHyRate, ChargeTypeGroup, ChargeTypeOrder, ChargeTypeCategory) VALUES (1, N'Labour', 0, 0, N'Labour', 1, N'');
INSERT INTO aChargeType (ChargeTypeID, ChargeTypeDescription, ChargeTypeRate, ChargeTypeHyRate, ChargeTypeGroup, ChargeTypeOrder, ChargeTypeCategory) VALUES (2, N'Equipment', 0, 0, N'Equipment', 1, N'');
INSERT INTO aChargeType (ChargeTypeID, ChargeTypeDescription, ChargeTypeRate, ChargeTypeHyRate, ChargeTypeGroup, ChargeTypeOrder, ChargeTypeCategory) VALUES (3, N'Hydro Test', 0, 0, N'Equipment', 2, N'hydro hours');

INSERT INTO aMeasureUnits (MeasureUnitID, MeasureUnitDescription) VALUES (1, N'Each');

INSERT INTO aProcedures (ProcedureID, ProcedureDescription, ProcedureIsActive) VALUES (1, N'Default', 1);

INSERT INTO aWeldTypes (WeldTypeID, WeldTypeDescription) VALUES (1, N'Butt');

INSERT INTO aMaterials (MaterialID, MaterialDescription) VALUES (1, N'Carbon Steel');
INSERT INTO aMaterials (MaterialID, MaterialDescription) VALUES (2, N'Stainless Steel');

INSERT INTO aPasses (PassID, PassDescription) VALUES (1, N'Root');
INSERT INTO aPasses (PassID, PassDescription) VALUES (2, N'Fill');
INSERT INTO aPasses (PassID, PassDescription) VALUES (3, N'Cap');

INSERT INTO aQuoteSections (QuoteSectionID, QuoteSectionDescription, QuoteSectionCode) VALUES (5, N'Transport To Site', N'TransportToSite');
INSERT INTO aQuoteSections (QuoteSectionID, QuoteSectionDescription, QuoteSectionCode) VALUES (6, N'Fit Support', N'FitSupport');
INSERT INTO aQuoteSections (QuoteSectionID, QuoteSectionDescription, QuoteSectionCode) VALUES (7, N'On Site Install', N'OnSiteInstall');
INSERT INTO aQuoteSections (QuoteSectionID, QuoteSectionDescription, QuoteSectionCode) VALUES (8, N'On Site Spools NDT', N'OnSiteSpoolsNDT');
INSERT INTO aQuoteSections (QuoteSectionID, QuoteSectionDescription, QuoteSectionCode) VALUES (9, N'On Site Hydro Test', N'OnSiteHydroTest');
INSERT INTO aQuoteSections (QuoteSectionID, QuoteSectionDescription, QuoteSectionCode) VALUES (10, N'On Site MDR', N'OnSiteMDR');
INSERT INTO aQuoteSections (QuoteSectionID, QuoteSectionDescription, QuoteSectionCode) VALUES (11, N'On Site Painting', N'OnSitePainting');
INSERT INTO aQuoteSections (QuoteSectionID, QuoteSectionDescription, QuoteSectionCode) VALUES (12, N'Fab Pipe Supports', N'FabPipeSupports');
INSERT INTO aQuoteSections (QuoteSectionID, QuoteSectionDescription, QuoteSectionCode) VALUES (13, N'Paint Support Fab', N'PaintSupportFab');
INSERT INTO aQuoteSections (QuoteSectionID, QuoteSectionDescription, QuoteSectionCode) VALUES (14, N'Shop Fab', N'ShopFab');
INSERT INTO aQuoteSections (QuoteSectionID, QuoteSectionDescription, QuoteSectionCode) VALUES (15, N'Shop Spools NDT', N'ShopSpoolsNDT');
INSERT INTO aQuoteSections (QuoteSectionID, QuoteSectionDescription, QuoteSectionCode) VALUES (16, N'Shop Hydro Test', N'ShopHydroTest');
INSERT INTO aQuoteSections (QuoteSectionID, QuoteSectionDescription, QuoteSectionCode) VALUES (17, N'Shop MDR', N'ShopMDR');
INSERT INTO aQuoteSections (QuoteSectionID, QuoteSectionDescription, QuoteSectionCode) VALUES (18, N'Shop Spools Paint', N'ShopSpoolsPaint');

INSERT INTO aQuoteTemplates (QuoteTemplateID) VALUES (1);
