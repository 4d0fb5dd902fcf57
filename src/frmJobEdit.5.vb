' Copies a job's child records from an original job ID to a new job ID when a revision is made.
' Most of the revision methods run a SELECT on one table filtered by the original JobID through
' clsDatabaseFunctions.SQLExecuteDataset. They then walk every row of the first result table and
' pass its fields, cast to typed values, to a matching clsDatabaseFunctions insert routine along
' with the new job ID. The methods share no form state and depend only on the two IDs passed in.
' JobRevision chains three further copy routines in a fixed order.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.Misc
Imports Microsoft
Imports Microsoft.Office.Interop.Outlook
Imports Microsoft.Practices.CompositeUI.WinForms

Partial Public Class frmJobEdit
    Inherits System.Windows.Forms.Form


#Region "SECTION 7: Revision Logic"
    Private Enum Category
        Code
    End Enum
    ''' <summary>
    ''' Copies every work-hour row of the original job to the new job, keeping date, task, quantity,
    ''' charge type and name unchanged; only the JobID differs in the inserted rows.
    ''' </summary>
    Private Sub WorkHoursRevision(ByVal lngOriginalJobID As Long, ByVal lngNewJobID As Long)
        Dim strSQL As String
        Dim rsSQLData As DataSet
        Dim datWorkDate As Object
        Dim strTask As Object
        Dim dblQuantity As Object
        Dim lngChargeType As Object
        Dim strWorkName As Object
        Dim intCount As Integer

        ' The ID is a Long, so concatenation yields a bare numeric literal, e.g. an ID of 1042
        ' gives "WHERE JobID = 1042".
        strSQL = "SELECT WorkHourDate, WorkHourTask, WorkHourQuantity, ChargeTypeID, WorkHourName FROM aWorkHours" & _
                " WHERE JobID = " & lngOriginalJobID
        rsSQLData = clsDatabaseFunctions.SQLExecuteDataset(strSQL)

        ' With zero matching rows the range is 0 To -1, so the loop body never runs and nothing is
        ' inserted.
        For intCount = 0 To rsSQLData.Tables(0).Rows.Count - 1
            datWorkDate = rsSQLData.Tables(0).Rows(intCount)("WorkHourDate")
            strTask = rsSQLData.Tables(0).Rows(intCount)("WorkHourTask")
            dblQuantity = rsSQLData.Tables(0).Rows(intCount)("WorkHourQuantity")
            lngChargeType = rsSQLData.Tables(0).Rows(intCount)("ChargeTypeID")
            strWorkName = rsSQLData.Tables(0).Rows(intCount)("WorkHourName")
            ' CType on a DBNull field throws InvalidCastException, so a null column stops the copy
            ' partway with the earlier rows already inserted. WorkHoursInsert takes the new job ID
            ' as its fifth argument.
            clsDatabaseFunctions.WorkHoursInsert(CType(datWorkDate, Date), CType(strTask, String), CType(dblQuantity, Double), CType(lngChargeType, Long), lngNewJobID, CType(strWorkName, String))
        Next intCount
        Exit Sub
    End Sub
    ''' <summary>
    ''' Copies the hydro summary rows as stored, including the total and variance total columns, so
    ''' the new job gets the same figures without recalculation.
    ''' </summary>
    Private Sub HydroSummaryRevision(ByVal lngOriginalJobID As Long, ByVal lngNewJobID As Long)
        Dim lngChargeType As Object
        Dim dblCharge As Object
        Dim dblQuantity As Object
        Dim dblQuoteUnit As Object
        Dim dblVariance As Object
        Dim dblTotal As Object
        Dim strSQL As String
        Dim rsSQLData As DataSet
        Dim dblVarianceTotal As Object
        Dim intCount As Integer

        strSQL = "SELECT ChargeTypeID, HydroSummaryCharge, HydroSummaryQuantity, HydroSummaryQuoteUnit, HydroSummaryVariance, HydroSummaryTotal," & _
                    " HydroSummaryVarianceTotal FROM aHydroSummary WHERE JobID = " & lngOriginalJobID
        rsSQLData = clsDatabaseFunctions.SQLExecuteDataset(strSQL)

        For intCount = 0 To rsSQLData.Tables(0).Rows.Count - 1
            lngChargeType = rsSQLData.Tables(0).Rows(intCount)("ChargeTypeID")
            dblCharge = rsSQLData.Tables(0).Rows(intCount)("HydroSummaryCharge")
            dblQuantity = rsSQLData.Tables(0).Rows(intCount)("HydroSummaryQuantity")
            dblQuoteUnit = rsSQLData.Tables(0).Rows(intCount)("HydroSummaryQuoteUnit")
            dblVariance = rsSQLData.Tables(0).Rows(intCount)("HydroSummaryVariance")
            dblTotal = rsSQLData.Tables(0).Rows(intCount)("HydroSummaryTotal")
            dblVarianceTotal = rsSQLData.Tables(0).Rows(intCount)("HydroSummaryVarianceTotal")
            ' Unlike WorkHoursInsert, this insert takes the new job ID as its first argument; each
            ' insert routine has its own argument order.
            clsDatabaseFunctions.HydroSummaryInsert(lngNewJobID, CType(lngChargeType, Long), CType(dblCharge, Double), CType(dblQuantity, Double), CType(dblQuoteUnit, Double), CType(dblVariance, Double), CType(dblTotal, Double), CType(dblVarianceTotal, Double))
        Next intCount
        Exit Sub
    End Sub
    ''' <summary>
    ''' Takes the same two IDs as the other copy methods, but has no statements, so a call copies
    ''' nothing.
    ''' </summary>
    Private Sub QuotesRevision(ByVal lngOriginalJobID As Long, ByVal lngNewJobID As Long)

    End Sub
    ''' <summary>
    ''' Copies variation summary rows, carrying VariationSummaryNumber across unchanged so each
    ''' summary keeps the variation number it had on the original job.
    ''' </summary>
    Private Sub VariationsSummaryRevision(ByVal lngOriginalJobID As Long, ByVal lngNewJobID As Long)
        Dim lngChargeType As Object
        Dim dblCharge As Object
        Dim dblQuantity As Object
        Dim dblQuoted As Object
        Dim dblVariance As Object
        Dim dblTotal As Object
        Dim strSQL As String
        Dim rsSQLData As DataSet
        Dim dblVarianceTotal As Object
        Dim lngVariationNumber As Object
        Dim intCount As Integer

        strSQL = "SELECT ChargeTypeID, VariationSummaryCharge, VariationSummaryQuantity, VariationSummaryQuoted, VariationSummaryVariance, VariationSummaryTotal," & _
        " VariationSummaryVarianceTotal, VariationSummaryNumber FROM aVariationsSummary WHERE JobID = " & lngOriginalJobID
        rsSQLData = clsDatabaseFunctions.SQLExecuteDataset(strSQL)

        For intCount = 0 To rsSQLData.Tables(0).Rows.Count - 1
            lngChargeType = rsSQLData.Tables(0).Rows(intCount)("ChargeTypeID")
            dblCharge = rsSQLData.Tables(0).Rows(intCount)("VariationSummaryCharge")
            dblQuantity = rsSQLData.Tables(0).Rows(intCount)("VariationSummaryQuantity")
            dblQuoted = rsSQLData.Tables(0).Rows(intCount)("VariationSummaryQuoted")
            dblVariance = rsSQLData.Tables(0).Rows(intCount)("VariationSummaryVariance")
            dblTotal = rsSQLData.Tables(0).Rows(intCount)("VariationSummaryTotal")
            dblVarianceTotal = rsSQLData.Tables(0).Rows(intCount)("VariationSummaryVarianceTotal")
            lngVariationNumber = rsSQLData.Tables(0).Rows(intCount)("VariationSummaryNumber")
            ' The variation number is narrowed to Integer, so a stored value outside the Integer
            ' range raises an OverflowException here.
            clsDatabaseFunctions.VariationSummaryInsert(lngNewJobID, CType(lngChargeType, Long), CType(dblCharge, Double), CType(dblQuantity, Double), CType(dblQuoted, Double), CType(dblVariance, Double), CType(dblTotal, Double), CType(dblVarianceTotal, Double), CType(lngVariationNumber, Integer))
        Next intCount
        Exit Sub
    End Sub
    ''' <summary>
    ''' Copies each individual variation (number, date, description, charge type, name, quantity) to
    ''' the new job, keeping the original variation numbers.
    ''' </summary>
    Private Sub VariationsRevision(ByVal lngOriginalJobID As Long, ByVal lngNewJobID As Long)
        Dim lngVariationNumber As Object
        Dim datVariationDate As Object
        Dim strDescription As Object
        Dim lngChargeTypeID As Object
        Dim strName As Object
        Dim dblQuantity As Object
        Dim strSQL As String
        Dim rsSQLData As DataSet
        Dim intCount As Integer

        strSQL = "SELECT VariationNumber, VariationDate, VariationDescription, ChargeTypeID, VariationName, VariationQuantity FROM aVariations" & _
        " WHERE JobID = " & lngOriginalJobID
        rsSQLData = clsDatabaseFunctions.SQLExecuteDataset(strSQL)

        For intCount = 0 To rsSQLData.Tables(0).Rows.Count - 1
            lngVariationNumber = rsSQLData.Tables(0).Rows(intCount)("VariationNumber")
            datVariationDate = rsSQLData.Tables(0).Rows(intCount)("VariationDate")
            strDescription = rsSQLData.Tables(0).Rows(intCount)("VariationDescription")
            lngChargeTypeID = rsSQLData.Tables(0).Rows(intCount)("ChargeTypeID")
            strName = rsSQLData.Tables(0).Rows(intCount)("VariationName")
            dblQuantity = rsSQLData.Tables(0).Rows(intCount)("VariationQuantity")
            ' VariationInsert takes quantity before charge type and the new job ID sixth, which is
            ' a different order from the SELECT column list.
            clsDatabaseFunctions.VariationInsert(CType(lngVariationNumber, Integer), CType(datVariationDate, Date), CType(strDescription, String), CType(dblQuantity, Double), CType(lngChargeTypeID, Long), lngNewJobID, CType(strName, String))
        Next intCount
        Exit Sub
    End Sub
    ''' <summary>
    ''' Runs three copy steps in sequence with the same pair of IDs. There is no error handling
    ''' here, so an exception in one step skips the later steps while leaving the records already
    ''' copied in place.
    ''' </summary>
    Private Sub JobRevision(ByVal lngOriginalJobID As Long, ByVal lngNewJobID As Long)
        HydroHoursRevision(lngOriginalJobID, lngNewJobID)
        QuoteMaterialsRevision(lngOriginalJobID, lngNewJobID)
        JobPartsRevision(lngOriginalJobID, lngNewJobID)
    End Sub
#End Region

End Class
