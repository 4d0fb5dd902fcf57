Imports ValtatiaGeneric

''' <summary>
''' Contains all of the methods required for error logging.
''' </summary>
''' <remarks></remarks>
Module mdlLogging

    Private strCnn = System.Configuration.ConfigurationManager.AppSettings("ConnectionString")

#Region "Log Error"
    ''' <summary>
    ''' Records the description as a new row stamped with the current time and
    ''' ApplicationVariables.gUserID, pushed through the adapter and then committed.
    ''' </summary>
    Public Sub LogError(ByVal strDescription As String)
        ' Handle Error

        Dim isExecuted As Boolean
        Dim trn As New DeklaritTransaction
        Dim ds As New xErrorLoggingDataSet
        Dim da As New xErrorLoggingDataAdapter

        Try
            ds.xErrorLogging.AddxErrorLoggingRow(strDescription, Now, ApplicationVariables.gUserID)
            da.Update(ds)
            trn.Commit()
            isExecuted = True
        Catch exp As Exception
            isExecuted = False
            Exit Sub
        Finally
            ds.Dispose()
            trn.Dispose()
        End Try
    End Sub
#End Region

#Region "Log Exceptions"
    ''' <summary>
    ''' Only forwards to WriteLogFile, so exceptions go to a text file rather than the database.
    ''' </summary>
    Public Sub ExceptionHandler(ByVal strDescription As String)
        Call WriteLogFile(strDescription)
    End Sub

    Private Sub WriteLogFile(ByVal strDescription As String)
        Dim path As String

        path = Application.StartupPath & "\Log.txt"

        ' Opening with append set to True adds each entry to the end of Log.txt, creating the file
        ' when absent.
        Using w As IO.StreamWriter = New IO.StreamWriter(path, True)
            ' Each entry is a timestamp line, a blank line, the description and a dashed
            ' separator.
            w.WriteLine("Logged - " & Now)
            w.WriteLine("")
            w.WriteLine(strDescription)
            w.WriteLine("--------------------------------------------")
            w.Close()
        End Using
    End Sub
#End Region
End Module
