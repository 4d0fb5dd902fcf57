''' <summary>
''' Module-level public fields holding process-wide state. Because members of a VB module are
''' implicitly shared, any code in the project can read or set them by bare name, so a value written
''' in one place is what every other part sees until it is overwritten. Until assigned, numeric
''' fields read as 0, Boolean fields as False, and String and array fields as Nothing.
''' </summary>
Module ApplicationVariables
    Public gstrSavePath As String
    Public gResult As Integer
    Public gSalutationID As Integer
    Public gDepartmentID As Integer
    Public gUserID As Integer
    Public gCompanyTypeID As Integer
    Public gPrivilegeID As Integer
    Public gAttachmentTypeID As Integer
    Public gAttachmentForiegnID As Integer
    Public gAttachmentID As Integer
    Public gConfigurationKey As String
    Public gCompanyID As Integer
    ''' <summary>
    ''' Stays Nothing until assigned, so check it before reading its length or indexing into it.
    ''' </summary>
    Public gContactPicture() As Byte
    Public gAddressID As Integer
    Public gDefaultID As Integer
    Public gContactID As Integer
    Public gAddressTypeID As Integer
    Public gCompanyType As String
    Public gSuburbID As Integer
    Public gPostcodeID As Integer
    Public gStateID As Integer
    Public gCountryID As Integer
    ''' <summary>
    ''' 1000 ms is one second; as a Const, the value is fixed when the program is compiled.
    ''' </summary>
    Public Const intDelay As Integer = 1000 'in milliseconds
    Public gScreenX As Integer
    Public gScreenY As Integer
    Public gSupplierID As Long
    Public gJobID As Long
    Public gsJobIDs As String
    Public gJobUpdate As Boolean
    Public gJobType As String
    Public gConstructionCodeID As Long
    Public gProcedureID As Long
    Public gProcessID As Long
    Public gTestID As Long
    Public gPartID As Long
    Public gsPartIDs As String
    Public gEquipmentID As Long
    Public gEmployeeProcedureID As Long
    Public gChargeID As Long
    Public gSpoolID As Long
    Public gSpoolOpen As Boolean
    Public gWeldID As Long
    Public gWeldIsField As Boolean
    Public gInvnetoryID As Long
    Public gsInvnetoryIDs As String
    Public gOrderID As Long
    Public gFormName As String
    Public gRptFileName As String
    Public gsCompanyIDs As String
    Public gJobSectionID As Long
    Public gLicRequested As Boolean
    Public gTrial As String
    Public gRegister As clsLicensing.Register
    ''' <summary>
    ''' A VB array bound gives the highest index, so this holds five strings, indices 0 through 4.
    ''' </summary>
    Public garrNDTTest(4) As String

End Module
