' Static data-access helpers for attachments, attachment types, jobs, materials, construction
' codes, test types, tests, procedures and processes. Read methods create a typed view dataset and
' have its matching adapter fill it from the filter values. The job search is the exception: it
' builds SQL text and passes it to SQLExecuteDataset. Write methods all follow one sequence:
' create a DeklaritTransaction, add a new row or load an existing one by ID and change its fields,
' send the dataset with the adapter's Update, then Commit. Every write turns any exception into
' False, so callers learn only success or failure, and no state is kept between calls.
Option Strict Off
Option Explicit On

Imports System.Data
Imports SteelManufacturingSystemBusinessFramework
Imports System.Data.SqlClient
Imports Microsoft.Win32

Partial Public Class clsDatabaseFunctions

#Region "Attachment"

    ''' <summary>
    ''' Replaces the file name, type and foreign ID of one attachment. If Fill loads no row for the
    ''' ID, Item(0) throws, the catch returns False and nothing is written. Returns True only after
    ''' both Update and Commit finish.
    ''' </summary>
    Public Shared Function AttachmentUpdate(ByVal intAttachmentID As Integer, ByVal strAttachmentFileName As String, ByVal intAttachmentTypeID As Integer, ByVal intForeignID As Integer) As Boolean
        ' The transaction is created before the Try so the Finally can dispose it on every path,
        ' including a failure inside Fill.
        Dim cmd As New ValtatiaGeneric.DeklaritTransaction, ds As ValtatiaGeneric.xAttachmentDataSet, da As ValtatiaGeneric.xAttachmentDataAdapter
        ds = New ValtatiaGeneric.xAttachmentDataSet : da = New ValtatiaGeneric.xAttachmentDataAdapter
        Try
            ' The edits below use Item(0), so they rely on this call leaving the row for
            ' intAttachmentID first in the table.
            da.Fill(ds, intAttachmentID)
            With ds.xAttachment
                .Item(0).AttachmentFileName = strAttachmentFileName
                .Item(0).AttachmentTypeID = intAttachmentTypeID
                .Item(0).ForeignID = intForeignID
            End With
            ' Commit comes after Update. If Update throws, Commit is skipped and the Finally
            ' disposes a transaction that was never committed.
            da.Update(ds)
            cmd.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Uses the same load, change and save sequence as AttachmentUpdate but sets only the file
    ''' name, so the stored type and foreign ID stay as they were. An ID that loads no row gives
    ''' False.
    ''' </summary>
    Public Shared Function AttachmentUpdateFileName(ByVal intAttachmentID As Integer, ByVal strAttachmentFileName As String) As Boolean
        Dim cmd As New ValtatiaGeneric.DeklaritTransaction, ds As ValtatiaGeneric.xAttachmentDataSet, da As ValtatiaGeneric.xAttachmentDataAdapter
        ds = New ValtatiaGeneric.xAttachmentDataSet : da = New ValtatiaGeneric.xAttachmentDataAdapter
        Try
            da.Fill(ds, intAttachmentID)
            With ds.xAttachment
                .Item(0).AttachmentFileName = strAttachmentFileName
            End With
            da.Update(ds)
            cmd.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            cmd.Dispose()
        End Try
    End Function

#End Region

#Region "AttachmentType"
    ''' <summary>
    ''' Any exception from creating or filling the dataset is caught here. The caller gets Nothing
    ''' if construction or filling failed, otherwise the filled dataset, which may be empty. Callers
    ''' must check for both.
    ''' </summary>
    Public Shared Function AttachmentTypeGetDataset(ByVal strTypeDescription As String, ByVal blnIsActive As Boolean) As DataSet
        'Gets a Dataset using vwAttachmentType view
        Try
            ' Assigning to the function name makes the new dataset the return value once Fill
            ' completes. If anything throws, the catch replaces it with Nothing.
            AttachmentTypeGetDataset = New ValtatiaGeneric.vwAttachmentTypeDataSet
            Dim da As New ValtatiaGeneric.vwAttachmentTypeDataAdapter
            ' Both filter values go straight to the adapter's Fill overload, and that adapter
            ' decides how they match rows.
            da.Fill(AttachmentTypeGetDataset, strTypeDescription, blnIsActive)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Adds one attachment type row. The row's second value is fixed at True here, so callers
    ''' supply only the description.
    ''' </summary>
    Public Shared Function AttachmentTypeInsert(ByVal strTypeDescription As String) As Boolean
        'Type insert
        Dim cmd As New ValtatiaGeneric.DeklaritTransaction, ds As ValtatiaGeneric.xAttachmentTypeDataSet, da As ValtatiaGeneric.xAttachmentTypeDataAdapter
        ds = New ValtatiaGeneric.xAttachmentTypeDataSet : da = New ValtatiaGeneric.xAttachmentTypeDataAdapter
        Try
            ' An insert needs no Fill. The row is added to an empty table, so Update sends only
            ' this one new row.
            ds.xAttachmentType.AddxAttachmentTypeRow(strTypeDescription, True)
            da.Update(ds)
            cmd.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Renames one attachment type by ID. An ID that loads no row makes Item(0) throw, and the
    ''' method returns False without writing.
    ''' </summary>
    Public Shared Function AttachmentTypeUpdate(ByVal intAttachmentTypeID As Integer, ByVal strTypeDescription As String) As Boolean
        'Updates the Type description
        Dim cmd As New ValtatiaGeneric.DeklaritTransaction, ds As ValtatiaGeneric.xAttachmentTypeDataSet, da As ValtatiaGeneric.xAttachmentTypeDataAdapter
        ds = New ValtatiaGeneric.xAttachmentTypeDataSet : da = New ValtatiaGeneric.xAttachmentTypeDataAdapter
        Try
            da.Fill(ds, intAttachmentTypeID)
            With ds.xAttachmentType
                .Item(0).AttachmentTypeDescription = strTypeDescription
            End With
            da.Update(ds)
            cmd.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Changes only the active flag and leaves the description alone. AttachmentTypeGetDataset
    ''' takes a matching blnIsActive filter, so this call decides whether the type appears under a
    ''' given filter value.
    ''' </summary>
    Public Shared Function AttachmentTypeUpdateStatus(ByVal intAttachmentTypeID As Integer, ByVal blnIsActive As Boolean) As Boolean
        'Updates the attachment type status
        Dim cmd As New ValtatiaGeneric.DeklaritTransaction, ds As ValtatiaGeneric.xAttachmentTypeDataSet, da As ValtatiaGeneric.xAttachmentTypeDataAdapter
        ds = New ValtatiaGeneric.xAttachmentTypeDataSet : da = New ValtatiaGeneric.xAttachmentTypeDataAdapter
        Try
            da.Fill(ds, intAttachmentTypeID)
            With ds.xAttachmentType
                .Item(0).AttachmentTypeIsActive = blnIsActive
            End With
            da.Update(ds)
            cmd.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            cmd.Dispose()
        End Try
    End Function

#End Region

#Region "Jobs"
    ''' <summary>
    ''' Searches jobs by number and description prefix. A status ID of 0 means no status filter; any
    ''' other value also limits the result to that status. Unlike some view-based getters, a failure
    ''' here always returns Nothing.
    ''' </summary>
    Public Shared Function JobGetDataset(ByVal strNumber As String, ByVal strDescription As String, ByVal lngStatusID As Long) As DataSet
        Dim strSQL As String
        Try
            'Ultima -- tabla logica
            If lngStatusID = 0 Then
                ' Both text filters are prefix matches: each single quote is doubled and a % is
                ' appended before the value goes into the literal. For example, strNumber O'Brien
                ' becomes LIKE 'O''Brien%', and an empty string becomes LIKE '%'. The inner joins
                ' drop any job whose StatusID or CompanyID has no matching row in xStatus or
                ' xCompanies.
                strSQL = "SELECT aJobs.JobID, aJobs.JobNumber, aJobs.JobRevision, aJobs.JobDescription, aJobs.JobDate, xCompanies.CompanyName, xStatus.StatusName " & _
                 "FROM aJobs INNER JOIN xStatus ON aJobs.StatusID = xStatus.StatusID INNER JOIN xCompanies ON aJobs.CompanyID = xCompanies.CompanyID " & _
                 "WHERE (aJobs.JobNumber LIKE '" & Replace(strNumber, "'", "''") & "%') AND (aJobs.JobDescription LIKE '" & Replace(strDescription, "'", "''") & "%')"
            Else
                ' Same query with an added equality test on StatusID. The Long is concatenated as
                ' digits, so an lngStatusID of 3 appends AND (aJobs.StatusID = 3).
                strSQL = "SELECT aJobs.JobID, aJobs.JobNumber, aJobs.JobRevision, aJobs.JobDescription, aJobs.JobDate, xCompanies.CompanyName, xStatus.StatusName " & _
                 "FROM aJobs INNER JOIN xStatus ON aJobs.StatusID = xStatus.StatusID INNER JOIN xCompanies ON aJobs.CompanyID = xCompanies.CompanyID " & _
                 "WHERE (aJobs.JobNumber LIKE '" & Replace(strNumber, "'", "''") & "%') AND (aJobs.JobDescription LIKE '" & Replace(strDescription, "'", "''") & "%') AND (aJobs.StatusID = " & lngStatusID & ")"
            End If
            ' The dataset from SQLExecuteDataset is returned as is. Any exception it throws is
            ' caught below and becomes Nothing.
            Return SQLExecuteDataset(strSQL)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Inserts one job from the given values. The parameters are passed to AddaJobsRow in the same
    ''' order, so adding or moving a column in the typed dataset means changing both this signature
    ''' and that call. Returns False on any failure, including the database rejecting the row during
    ''' Update.
    ''' </summary>
    Public Shared Function JobInsert( _
              ByVal strJobNumber As String _
            , ByVal strRevision As String _
            , ByVal strOrderNumber As String _
            , ByVal strDescription As String _
            , ByVal dtDate As Date _
            , ByVal intConstCodeID As Integer _
            , ByVal intMaterialID As Integer _
            , ByVal intStatusID As Integer _
            , ByVal strNote As String _
            , ByVal intCompanyID As Integer _
            , ByVal intContactID As Integer _
            , ByVal strPhone As String _
            , ByVal strEmail As String _
            , ByVal intSupervisorID As Integer _
            , ByVal blnReqSurfaceTest As Boolean _
            , ByVal strSurfaceType As String _
            , ByVal blnReqHydroTest As Boolean _
            , ByVal strHydroType As String _
            ) As Boolean
        'Insert into core table ajobs
        Dim cmd As New ValtatiaGeneric.DeklaritTransaction, ds As New ValtatiaGeneric.aJobsDataSet, da As New ValtatiaGeneric.aJobsDataAdapter
        Try
            ' Argument order must match the column order AddaJobsRow expects. Swapping two Integer
            ' IDs, such as company and contact, would still compile but store the wrong values.
            ds.aJobs.AddaJobsRow(strJobNumber, strRevision, strOrderNumber, strDescription, dtDate, intConstCodeID, intMaterialID, intStatusID, strNote, intCompanyID, intContactID, strPhone, strEmail, intSupervisorID, blnReqSurfaceTest, strSurfaceType, blnReqHydroTest, strHydroType)
            da.Update(ds)
            cmd.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Overwrites the editable fields of an existing job loaded by intJobID. Values are set on the
    ''' loaded row, so any column not assigned below keeps its stored value.
    ''' </summary>
    Public Shared Function JobUpdate( _
              ByVal intJobID As Integer _
            , ByVal strJobNumber As String _
            , ByVal strRevision As String _
            , ByVal strOrderNumber As String _
            , ByVal strDescription As String _
            , ByVal dtDate As Date _
            , ByVal intConstCodeID As Integer _
            , ByVal intMaterialID As Integer _
            , ByVal intStatusID As Integer _
            , ByVal strNote As String _
            , ByVal intCompanyID As Integer _
            , ByVal intContactID As Integer _
            , ByVal strPhone As String _
            , ByVal strEmail As String _
    , ByVal intSupervisorID As Integer _
     , ByVal blnReqSurfaceTest As Boolean _
            , ByVal strSurfaceType As String _
            , ByVal blnReqHydroTest As Boolean _
            , ByVal strHydroType As String _
        ) As Boolean
        'Core table update
        Dim cmd As New ValtatiaGeneric.DeklaritTransaction, ds As New ValtatiaGeneric.aJobsDataSet, da As New ValtatiaGeneric.aJobsDataAdapter
        Try
            'jobnumber and jobnumber status are updated in the procedure
            da.Fill(ds, intJobID)
            With ds.aJobs
                ' Only the first loaded row is changed. If Fill brings back no row, this line
                ' throws and the method returns False with nothing written.
                .Item(0).JobRevision = strRevision
                .Item(0).JobOrderNumber = strOrderNumber
                .Item(0).JobDescription = strDescription
                .Item(0).JobDate = dtDate
                .Item(0).ConstructionCodeID = intConstCodeID
                .Item(0).MaterialID = intMaterialID
                .Item(0).StatusID = intStatusID
                .Item(0).JobNote = strNote
                .Item(0).CompanyID = intCompanyID
                .Item(0).SupervisorID = intSupervisorID
                .Item(0).JobContactID = intContactID
                .Item(0).JobPhone = strPhone
                .Item(0).JobEmail = strEmail
                ' The two test flags and their type strings are stored independently. Nothing here
                ' checks that a type is given when its flag is True.
                .Item(0).JobIsSurfaceRequired = blnReqSurfaceTest
                .Item(0).JobSurfaceType = strSurfaceType
                .Item(0).JobIsHydroRequired = blnReqHydroTest
                .Item(0).JobHydroType = strHydroType
            End With
            ' Update sends the changed row back, and Commit is reached only if Update succeeds.
            da.Update(ds)
            cmd.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            cmd.Dispose()
        End Try
    End Function

#End Region

#Region "Material"

    ''' <summary>
    ''' Fails like AttachmentTypeGetDataset: any exception gives Nothing, otherwise the filled
    ''' dataset comes back, which may have no rows.
    ''' </summary>
    Public Shared Function MaterialGetDataset(ByVal strDescription As String) As DataSet
        'Gets a Dataset using avwMaterials view
        Try
            MaterialGetDataset = New ValtatiaGeneric.avwMaterialsDataSet
            Dim da As New ValtatiaGeneric.avwMaterialsDataAdapter
            da.Fill(MaterialGetDataset, strDescription)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Adds a material from its description alone, through the same add, Update and Commit sequence
    ''' as the other inserts.
    ''' </summary>
    Public Shared Function MaterialInsert(ByVal strDescription As String) As Boolean
        'Material insert
        Dim cmd As New ValtatiaGeneric.DeklaritTransaction, ds As New ValtatiaGeneric.aMaterialsDataSet, da As New ValtatiaGeneric.aMaterialsDataAdapter
        Try
            ds.aMaterials.AddaMaterialsRow(strDescription)
            da.Update(ds)
            cmd.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Renames one material by ID. If the ID loads no row, Item(0) throws and the result is False.
    ''' </summary>
    Public Shared Function MaterialUpdate(ByVal intID As Integer, ByVal strDescription As String) As Boolean
        'Updates the Material description
        Dim cmd As New ValtatiaGeneric.DeklaritTransaction, ds As New ValtatiaGeneric.aMaterialsDataSet, da As New ValtatiaGeneric.aMaterialsDataAdapter
        Try
            da.Fill(ds, intID)
            With ds.aMaterials
                .Item(0).MaterialDescription = strDescription
            End With
            da.Update(ds)
            cmd.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            cmd.Dispose()
        End Try
    End Function

#End Region

#Region "ConstructionCodes"

    ''' <summary>
    ''' Any exception gives Nothing, otherwise the filled construction code dataset comes back,
    ''' possibly empty.
    ''' </summary>
    Public Shared Function ConstructionCodeGetDataset(ByVal strDescription As String) As DataSet
        'Gets a Dataset using avwConstructionCodes view
        Try
            ConstructionCodeGetDataset = New ValtatiaGeneric.avwConstructionCodesDataSet
            Dim da As New ValtatiaGeneric.avwConstructionCodesDataAdapter
            da.Fill(ConstructionCodeGetDataset, strDescription)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Adds a construction code with only a description. Any failure in Update or Commit returns
    ''' False.
    ''' </summary>
    Public Shared Function ConstructionCodeInsert(ByVal strDescription As String) As Boolean
        'ConstructionCode insert
        Dim cmd As New ValtatiaGeneric.DeklaritTransaction, ds As New ValtatiaGeneric.aConstructionCodesDataSet, da As New ValtatiaGeneric.aConstructionCodesDataAdapter
        Try
            ds.aConstructionCodes.AddaConstructionCodesRow(strDescription)
            da.Update(ds)
            cmd.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Renames one construction code by ID. An ID that loads no row ends in the catch and returns
    ''' False.
    ''' </summary>
    Public Shared Function ConstructionCodeUpdate(ByVal intID As Integer, ByVal strDescription As String) As Boolean
        'Updates the ConstructionCode description
        Dim cmd As New ValtatiaGeneric.DeklaritTransaction, ds As New ValtatiaGeneric.aConstructionCodesDataSet, da As New ValtatiaGeneric.aConstructionCodesDataAdapter
        Try
            da.Fill(ds, intID)
            With ds.aConstructionCodes
                .Item(0).ConstructionCodeDescription = strDescription
            End With
            da.Update(ds)
            cmd.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            cmd.Dispose()
        End Try
    End Function

#End Region

#Region "TestType"

    ''' <summary>
    ''' The catch here is empty, unlike the material and construction code getters. A failing Fill
    ''' therefore returns the dataset already assigned to the function name, possibly empty or only
    ''' partly filled. Nothing comes back only if creating the dataset itself failed.
    ''' </summary>
    Public Shared Function TestTypeGetDataset(ByVal strDescription As String) As DataSet
        'Gets a Dataset using avwTestTypes view
        Try
            TestTypeGetDataset = New ValtatiaGeneric.avwTestTypesDataSet
            Dim da As New ValtatiaGeneric.avwTestTypesDataAdapter
            da.Fill(TestTypeGetDataset, strDescription)
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Adds a test type with only a description. The new type can then be referenced by ID from
    ''' TestInsert.
    ''' </summary>
    Public Shared Function TestTypeInsert(ByVal strDescription As String) As Boolean
        'TestType insert
        Dim cmd As New ValtatiaGeneric.DeklaritTransaction, ds As New ValtatiaGeneric.aTestTypesDataSet, da As New ValtatiaGeneric.aTestTypesDataAdapter
        Try
            ds.aTestTypes.AddaTestTypesRow(strDescription)
            da.Update(ds)
            cmd.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Renames one test type by ID. Tests store the type's ID rather than its text, so renaming it
    ''' affects no test rows here.
    ''' </summary>
    Public Shared Function TestTypeUpdate(ByVal intID As Integer, ByVal strDescription As String) As Boolean
        'Updates the TestType description
        Dim cmd As New ValtatiaGeneric.DeklaritTransaction, ds As New ValtatiaGeneric.aTestTypesDataSet, da As New ValtatiaGeneric.aTestTypesDataAdapter
        Try
            da.Fill(ds, intID)
            With ds.aTestTypes
                .Item(0).TestTypeDescription = strDescription
            End With
            da.Update(ds)
            cmd.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            cmd.Dispose()
        End Try
    End Function

#End Region

#Region "Test"

    ''' <summary>
    ''' Has the same empty-catch behaviour as TestTypeGetDataset: a failing Fill still returns the
    ''' assigned dataset. Both filter strings go to the adapter unchanged.
    ''' </summary>
    Public Shared Function TestGetDataset(ByVal strDescription As String, ByVal strType As String) As DataSet
        'Gets a Dataset using avwTests view
        Try
            TestGetDataset = New ValtatiaGeneric.avwTestsDataSet
            Dim da As New ValtatiaGeneric.avwTestsDataAdapter
            da.Fill(TestGetDataset, strDescription, strType)
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Adds a test with its description, weld type and test type ID. TestUpdate shows that the ID
    ''' is held in the TestTypeID column.
    ''' </summary>
    Public Shared Function TestInsert(ByVal strDescription As String, ByVal strWeldType As String, ByVal intTypeID As Integer) As Boolean
        'Test insert
        Dim cmd As New ValtatiaGeneric.DeklaritTransaction, ds As New ValtatiaGeneric.aTestsDataSet, da As New ValtatiaGeneric.aTestsDataAdapter
        Try
            ds.aTests.AddaTestsRow(strDescription, strWeldType, intTypeID)
            da.Update(ds)
            cmd.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Overwrites all three editable test fields at once, so callers must pass the current values
    ''' of any field they do not mean to change.
    ''' </summary>
    Public Shared Function TestUpdate(ByVal intID As Integer, ByVal strDescription As String, ByVal strWeldType As String, ByVal intTypeID As Integer) As Boolean
        'Updates the Test description
        Dim cmd As New ValtatiaGeneric.DeklaritTransaction, ds As New ValtatiaGeneric.aTestsDataSet, da As New ValtatiaGeneric.aTestsDataAdapter
        Try
            da.Fill(ds, intID)
            With ds.aTests
                .Item(0).TestDescription = strDescription
                .Item(0).TestWeldType = strWeldType
                .Item(0).TestTypeID = intTypeID
            End With
            da.Update(ds)
            cmd.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            cmd.Dispose()
        End Try
    End Function

#End Region

#Region "Procedures"
    ''' <summary>
    ''' Empty catch again: if Fill throws, the caller still gets the dataset assigned to the
    ''' function name, not Nothing.
    ''' </summary>
    Public Shared Function ProceduresGetDataset(ByVal strDescription As String) As DataSet
        'Gets a Dataset using avwProcedures view
        Try
            ProceduresGetDataset = New ValtatiaGeneric.avwProceduresDataSet
            Dim da As New ValtatiaGeneric.avwProceduresDataAdapter
            da.Fill(ProceduresGetDataset, strDescription)
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Adds a procedure whose second row value is fixed at True, matching the insert pattern used
    ''' for processes and attachment types.
    ''' </summary>
    Public Shared Function ProceduresInsert(ByVal strDescription As String) As Boolean
        'Procedures insert
        Dim cmd As New ValtatiaGeneric.DeklaritTransaction, ds As New ValtatiaGeneric.aProceduresDataSet, da As New ValtatiaGeneric.aProceduresDataAdapter
        Try
            ds.aProcedures.AddaProceduresRow(strDescription, True)
            da.Update(ds)
            cmd.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Renames one procedure by ID, leaving its active flag untouched. An ID that loads no row
    ''' gives False.
    ''' </summary>
    Public Shared Function ProceduresUpdate(ByVal intID As Integer, ByVal strDescription As String) As Boolean
        'Updates the Procedures description
        Dim cmd As New ValtatiaGeneric.DeklaritTransaction, ds As New ValtatiaGeneric.aProceduresDataSet, da As New ValtatiaGeneric.aProceduresDataAdapter
        Try
            da.Fill(ds, intID)
            With ds.aProcedures
                .Item(0).ProcedureDescription = strDescription
            End With
            da.Update(ds)
            cmd.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            cmd.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' blnIsActive is a String here. With Option Strict Off it is converted implicitly to the type
    ''' of ProcedureIsActive when assigned. Text such as True or False converts, while text that
    ''' cannot be converted throws and the method returns False.
    ''' </summary>
    Public Shared Function ProceduresStatusUpdate(ByVal intID As Integer, ByVal blnIsActive As String) As Boolean
        'Updates the Procedures status
        Dim cmd As New ValtatiaGeneric.DeklaritTransaction, ds As New ValtatiaGeneric.aProceduresDataSet, da As New ValtatiaGeneric.aProceduresDataAdapter
        Try
            da.Fill(ds, intID)
            With ds.aProcedures
                .Item(0).ProcedureIsActive = blnIsActive
            End With
            da.Update(ds)
            cmd.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            cmd.Dispose()
        End Try
    End Function

#End Region

#Region "Processes"

    ''' <summary>
    ''' Empty catch: a failure during Fill returns the dataset already assigned to the function name
    ''' instead of Nothing.
    ''' </summary>
    Public Shared Function ProcessesGetDataset(ByVal strDescription As String) As DataSet
        'Gets a Dataset using avwProcesses view
        Try
            ProcessesGetDataset = New ValtatiaGeneric.avwProcessesDataSet
            Dim da As New ValtatiaGeneric.avwProcessesDataAdapter
            da.Fill(ProcessesGetDataset, strDescription)
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Adds a process with the second row value fixed at True, the same as ProceduresInsert.
    ''' </summary>
    Public Shared Function ProcessesInsert(ByVal strDescription As String) As Boolean
        'Processes insert
        Dim cmd As New ValtatiaGeneric.DeklaritTransaction, ds As New ValtatiaGeneric.aProcessesDataSet, da As New ValtatiaGeneric.aProcessesDataAdapter
        Try
            ds.aProcesses.AddaProcessesRow(strDescription, True)
            da.Update(ds)
            cmd.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            cmd.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Renames one process by ID and leaves its active flag as stored. An ID that loads no row
    ''' gives False.
    ''' </summary>
    Public Shared Function ProcessesUpdate(ByVal intID As Integer, ByVal strDescription As String) As Boolean
        'Updates the Processes description
        Dim cmd As New ValtatiaGeneric.DeklaritTransaction, ds As New ValtatiaGeneric.aProcessesDataSet, da As New ValtatiaGeneric.aProcessesDataAdapter
        Try
            da.Fill(ds, intID)
            With ds.aProcesses
                .Item(0).ProcessDescription = strDescription
            End With
            da.Update(ds)
            cmd.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            cmd.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Takes the status as a String, like ProceduresStatusUpdate. The implicit conversion happens
    ''' when ProcessIsActive is assigned, and a string that cannot be converted makes the method
    ''' return False before any Update.
    ''' </summary>
    Public Shared Function ProcessesStatusUpdate(ByVal intID As Integer, ByVal blnIsActive As String) As Boolean
        'Updates the Processes status
        Dim cmd As New ValtatiaGeneric.DeklaritTransaction, ds As New ValtatiaGeneric.aProcessesDataSet, da As New ValtatiaGeneric.aProcessesDataAdapter
        Try
            da.Fill(ds, intID)
            With ds.aProcesses
                .Item(0).ProcessIsActive = blnIsActive
            End With
            da.Update(ds)
            cmd.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            cmd.Dispose()
        End Try
    End Function

#End Region

End Class
