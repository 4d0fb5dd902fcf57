''' <summary>
''' The data layer as the forms call it: clsDatabaseFunctions over ValtatiaGeneric, SqlHelper and raw SQL,
''' against the SQL Server stand-in with database/schema.sql.
''' </summary>
<Collection("app")>
Public Class DataLayerTests

    ''' <summary>
    ''' Every caller indexes the returned rows directly, so a query that finds nothing throws there
    ''' and fails the test instead of giving a default.
    ''' </summary>
    Private Shared Function Rows(ByVal sql As String) As DataRowCollection
        Return clsDatabaseFunctions.SQLExecuteDataset(sql).Tables(0).Rows
    End Function

    ''' <summary>
    ''' All tests in the "app" collection share the one database DatabaseFixture builds, so each
    ''' test looks its rows up by values only it uses ("Dr", "status.tester", section 4242, job 31).
    ''' </summary>
    <Fact>
    Public Sub LookupInsertGetAndUpdate()
        Assert.True(clsDatabaseFunctions.SalutationInsert("Dr"))
        Dim found As DataTable = clsDatabaseFunctions.SalutationGetDataset("Dr").Tables(0)
        Assert.Equal(1, found.Rows.Count)
        ' Column 0 of the lookup result is taken as the salutation's id and reused for the update.
        Dim id As Integer = CInt(found.Rows(0).Item(0))

        Assert.True(clsDatabaseFunctions.SalutationUpdate(id, "Prof"))
        ' The same id under "Prof" and nothing left under "Dr" show that the update renames the
        ' row in place rather than adding one.
        Assert.Equal(id, CInt(clsDatabaseFunctions.SalutationGetDataset("Prof").Tables(0).Rows(0).Item(0)))
        Assert.Equal(0, clsDatabaseFunctions.SalutationGetDataset("Dr").Tables(0).Rows.Count)
        ' An id that matches nothing is refused.
        Assert.False(clsDatabaseFunctions.SalutationUpdate(99999, "None"))
    End Sub

    <Fact>
    Public Sub UserStatusChange()
        Assert.True(clsDatabaseFunctions.UsersInsert("status.tester", "pw", True, 1))
        ' The third argument of UsersGetDataset picks active or inactive users: after the status
        ' change to False the user is found only with False.
        Dim id As Integer = CInt(clsDatabaseFunctions.UsersGetDataset("status.tester", "", True).Tables(0).Rows(0).Item(0))

        Assert.True(clsDatabaseFunctions.UsersChangeStatus(id, False))
        Assert.Equal(0, clsDatabaseFunctions.UsersGetDataset("status.tester", "", True).Tables(0).Rows.Count)
        Assert.Equal(1, clsDatabaseFunctions.UsersGetDataset("status.tester", "", False).Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub ChargeTypeFilterMatchesByPrefixAndLastOrderComesFromTopOne()
        ' Relies on at least one charge type starting with "hydro hour" already being in the
        ' database; "no such" matches none.
        Dim hydro As DataTable = clsDatabaseFunctions.ChargeTypeGetDataset("", "hydro hour").Tables(0)
        Assert.True(hydro.Rows.Count > 0)
        Assert.Equal(0, clsDatabaseFunctions.ChargeTypeGetDataset("", "no such").Tables(0).Rows.Count)

        Assert.True(clsDatabaseFunctions.ChargeTypeInsert("Order tester", 10, 0, "Equipment", 77, ""))
        Assert.True(clsDatabaseFunctions.ChargeTypeInsert("Order tester 2", 10, 0, "Equipment", 78, ""))
        ' Orders 77 then 78 go into "Equipment" and the highest, 78, is expected back; a group
        ' with no rows gives 0 rather than an error.
        Assert.Equal(78, clsDatabaseFunctions.ChargeTypeGetLastOrder("Equipment"))
        Assert.Equal(0, clsDatabaseFunctions.ChargeTypeGetLastOrder("No such group"))
    End Sub

    <Fact>
    Public Sub FailedInsertInsideTransactionLeavesNothing()
        Assert.True(clsDatabaseFunctions.ConfigurationInsert("Test Key", "first", "PC1"))
        ' The same key again is refused with False, and the first row keeps its value "first" in
        ' column 1.
        Assert.False(clsDatabaseFunctions.ConfigurationInsert("Test Key", "second", "PC2"))

        Dim stored As DataTable = clsDatabaseFunctions.ConfigurationGetDataset("Test Key", "", "").Tables(0)
        Assert.Equal(1, stored.Rows.Count)
        Assert.Equal("first", CStr(stored.Rows(0).Item(1)))
    End Sub

    <Fact>
    Public Sub JobUpdateWritesTheTestSettings()
        ' The last four arguments are the surface-required flag, surface type, hydro-required flag
        ' and hydro type, as the query below reads them back: inserted as False and empty, updated
        ' to True "Blast" and True "Water".
        Assert.True(clsDatabaseFunctions.JobInsert("DL-1", "0", "", "Tests", Now, 1, 1, 1, "", 1, 0, "", "", 0, False, "", False, ""))
        Dim id As Integer = CInt(Rows("SELECT JobID FROM aJobs WHERE JobNumber = 'DL-1'")(0)(0))
        Assert.True(clsDatabaseFunctions.JobUpdate(id, "DL-1", "0", "", "Tests", Now, 1, 1, 1, "", 1, 0, "", "", 0, True, "Blast", True, "Water"))
        Dim row As DataRow = Rows("SELECT JobIsSurfaceRequired, JobSurfaceType, JobIsHydroRequired, JobHydroType FROM aJobs WHERE JobID = " & id)(0)
        Assert.Equal({True, True}, {CBool(row(0)), CBool(row(2))})
        Assert.Equal({"Blast", "Water"}, {CStr(row(1)), CStr(row(3))})
    End Sub

    <Fact>
    Public Sub QuoteUpdateThroughCommandBuilder()
        Assert.True(clsDatabaseFunctions.QuotesInsert("Builder tester", "Cut", 2, 3, 6, 6, 0, 0, 0, 1, 1, 5, 4242))
        ' JobSectionID 4242 marks this quote so plain SQL can find it again.
        Dim id As Long = CLng(Rows("SELECT QuoteID FROM aQuotes WHERE JobSectionID = 4242").Item(0).Item(0))

        Assert.True(clsDatabaseFunctions.QuotesUpdate(id, "Builder tester 2", "Weld", 4.5, 2, 9, 9, 1, 0, 0, 12.5, 6))
        Dim row As DataRow = Rows("SELECT * FROM aQuotes WHERE QuoteID = " & id).Item(0)
        Assert.Equal("Builder tester 2", row("QuoteDescription"))
        ' Comparing through CDec keeps 4.5 and 12.5 independent of the column's numeric type.
        Assert.Equal(4.5D, CDec(row("QuoteRate")))
        Assert.Equal(12.5D, CDec(row("QuoteTotal")))
        Assert.Equal(6L, CLng(row("QuoteSectionID")))
    End Sub

    <Fact>
    Public Sub HydroHourDeleteZeroesTheSummary()
        Const job As Integer = 31
        Assert.True(clsDatabaseFunctions.HydroSummaryInsert(job, 3, 10, 5, 0, 0, 50, 0))
        Assert.True(clsDatabaseFunctions.HydroHourInsert(Now, "Pressure test", 5, 3, job, "1"))
        ' Rows(0) is taken as the hour just added, which holds while job 31 has no other hour
        ' rows.
        Dim id As Long = CLng(clsDatabaseFunctions.HydroHourGetDataset(job).Tables(0).Rows(0).Item(0))

        ' An id that matches no hour is refused even with the right job.
        Assert.False(clsDatabaseFunctions.HydroHourDelete(99999, job, 3))
        Assert.True(clsDatabaseFunctions.HydroHourDelete(id, job, 3))
        Assert.Equal(0, clsDatabaseFunctions.HydroHourGetDataset(job).Tables(0).Rows.Count)
        ' With its only hour row deleted, the job's summary quantity is expected back at 0.
        Assert.Equal(0.0, CDbl(Rows("SELECT HydroSummaryQuantity FROM aHydroSummary WHERE JobID = " & job).Item(0).Item(0)))
    End Sub

End Class
