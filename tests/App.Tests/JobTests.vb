' Drives the job, spool, weld, traceability and NDT request forms from frmMain and checks the rows
' they leave. Each test adds rows through clsDatabaseFunctions, with ArrangeJob building a whole
' job, and puts one handler per form type name into the static Handlers table. OpenJob or
' OpenSpool then walks frmMain, frmJobView, frmJobEdit and frmSpoolEdit, and Act passes every
' opened form to its handler, which may open more through Act. Handlers record what forms show
' into a list asserted once the walk returns, and plain SQL through Rows checks the database.
Imports System.IO
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Jobs, spools, welds, traceability and NDT requests from frmMain's "Jobs" item.
''' </summary>
<Collection("app")>
Public Class JobTests

    ''' <summary>
    ''' Callers index (0)(0) directly, so a query returning no row throws and fails the test.
    ''' </summary>
    Private Shared Function Rows(ByVal sql As String) As DataRowCollection
        Return clsDatabaseFunctions.SQLExecuteDataset(sql).Tables(0).Rows
    End Function

    ''' <summary>Clicks the visible button of a form showing text, "&amp;" aside.</summary>
    Private Shared Sub Press(ByVal parent As Control, ByVal text As String)
        ' Ampersands are mnemonic markers, so "&Save" matches "Save"; the search covers every
        ' nested control, and First throws when no visible button has the text.
        All(parent).OfType(Of Button)().First(Function(b) b.Visible AndAlso b.Text.Replace("&", "") = text).PerformClick()
    End Sub

    Private Shared Function All(ByVal c As Control) As IEnumerable(Of Control)
        ' Pre-order walk: each control comes before its own children, recursively, so Press and
        ' SaveAs take the first match in that order.
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    ''' <summary>Types a value into a grid cell as the user does; the grid raises its events.</summary>
    Private Shared Sub Edit(ByVal grid As UltraGrid, ByVal row As Integer, ByVal key As String, ByVal value As Object)
        ' Columns are matched by DataPropertyName, or by Name when that is empty, ignoring case.
        ' Setting CurrentCell first puts the edit on that row and column as a user's click would;
        ' DoEvents then lets queued events run before the caller reads the form.
        Dim v As DataGridView = grid.Controls.OfType(Of DataGridView)().First()
        Dim col As DataGridViewColumn = v.Columns.Cast(Of DataGridViewColumn)().First(Function(c) String.Equals(If(c.DataPropertyName = "", c.Name, c.DataPropertyName), key, StringComparison.OrdinalIgnoreCase))
        v.CurrentCell = v.Rows(row).Cells(col.Index)
        v.Rows(row).Cells(col.Index).Value = value
        Application.DoEvents()
    End Sub

    ''' <summary>What to do with each form (by type name) that an action opens; handlers open further forms through Act.</summary>
    Private Shared ReadOnly Handlers As New Dictionary(Of String, Action(Of Form))

    ''' <summary>Runs action, handing every form it opens (modal or message box) to the handler of its type.</summary>
    Private Shared Sub Act(ByVal action As Action)
        ' A form whose type has no entry gets no action from this callback.
        Ui.Answer(action,
            Sub(frm)
                Dim h As Action(Of Form) = Nothing
                If Handlers.TryGetValue(frm.GetType().Name, h) Then h(frm)
            End Sub)
    End Sub

    ''' <summary>
    ''' Setup fills these once per process; later tests reuse the ids, which stay valid because all
    ''' tests share one database.
    ''' </summary>
    Private Shared mReady As Boolean
    Private Shared mCustomerID, mEmployeeCoID, mWelder1, mWelder2, mPartID, mHydroID, mSurfaceID, mProcessID As Integer

    ''' <summary>Reference rows the jobs need that no form here adds: a customer with a contact, welders, a part, tests.</summary>
    Private Shared Sub Setup()
        ' mReady is set before any insert, so Setup runs at most once per process even if an
        ' insert throws.
        If mReady Then Return
        mReady = True
        ' Fixed values replace the screen-derived ones the fixture set.
        gScreenX = 1280 : gScreenY = 1024
        Dim co As DataTable = clsDatabaseFunctions.CompanyGetDataset("", "", "Employee", True, True).Tables(0)
        ' An employee company is added only when none exists; either way the first one found
        ' supplies mEmployeeCoID for both welders.
        If co.Rows.Count = 0 Then clsDatabaseFunctions.CompanyInsert("EMP", "Our Welders", "", True, "", 3, "", "")
        mEmployeeCoID = clsDatabaseFunctions.CompanyGetDataset("", "", "Employee", True, True).Tables(0).Rows(0)(0)
        clsDatabaseFunctions.ContactInsert("WA", "Welder", "Ann", "Arc", "", "", "", "", "", "", "", True, 1, mEmployeeCoID, 0, Nothing)
        clsDatabaseFunctions.ContactInsert("WB", "Supervisor", "Bob", "Bead", "", "", "", "", "", "", "", True, 1, mEmployeeCoID, 0, Nothing)
        ' The ids are looked up by the codes just given to the inserts.
        mWelder1 = Rows("SELECT ContactID FROM xContacts WHERE ContactCode = 'WA'")(0)(0)
        mWelder2 = Rows("SELECT ContactID FROM xContacts WHERE ContactCode = 'WB'")(0)(0)
        clsDatabaseFunctions.CompanyInsert("JOBCUST", "Pipeline Client", "", True, "", 2, "", "")
        mCustomerID = Rows("SELECT CompanyID FROM xCompanies WHERE CompanyCode = 'JOBCUST'")(0)(0)
        clsDatabaseFunctions.ContactInsert("", "Buyer", "Cara", "Client", "", "0299", "", "", "", "cara@client.example", "", True, 1, mCustomerID, 0, Nothing)
        clsDatabaseFunctions.ProcessesInsert("GTAW")
        ' MAX picks the process just added even if another "GTAW" row exists.
        mProcessID = Rows("SELECT MAX(ProcessID) FROM aProcesses")(0)(0)
        clsDatabaseFunctions.PartCategoryInsert("Fittings")
        ' The category is the newest one, the "Fittings" row added just above.
        clsDatabaseFunctions.PartsInsert("FLG-150", "Flange", "Flange 150NB", True, 10, Now, "", 0, "", "", "", "", "", "", False, False,
            Rows("SELECT MAX(PartCategoryID) FROM aPartCategories")(0)(0), 1)
        mPartID = Rows("SELECT PartID FROM aParts WHERE PartNumber = 'FLG-150'")(0)(0)
        clsDatabaseFunctions.TestInsert("HT1", "", 2)
        clsDatabaseFunctions.TestInsert("SB", "", 3)
        ' Tests are found again by their descriptions, HT1 for the hydro test and SB for the
        ' surface test.
        mHydroID = Rows("SELECT TestID FROM aTests WHERE TestDescription = 'HT1'")(0)(0)
        mSurfaceID = Rows("SELECT TestID FROM aTests WHERE TestDescription = 'SB'")(0)(0)
    End Sub

    Private Shared Function Seed() As Integer
        ' The new-job test expects a new R job to show this value padded to five digits, and the
        ' seed to rise by one once that job is saved.
        Return CInt(Rows("SELECT DefaultValue FROM xDefaults WHERE DefaultKey = 'Seed Number'")(0)(0))
    End Function

    Private Shared Function RowOf(ByVal grid As UltraGrid, ByVal key As String, ByVal value As Object) As UltraGridRow
        ' Both sides go through CStr, so an Integer id matches a Long or string cell; First throws
        ' if no row matches.
        Return grid.Rows.First(Function(r) Object.Equals(CStr(r.Cells(key).Value), CStr(value)))
    End Function

    ''' <summary>The job list and its filter, new R and G jobs numbered from the seed, a saved job with
    ''' its customer, contact, construction code, NDT percentage, hydro test and section.</summary>
    <Fact>
    Public Sub NewJobsTakeTheSeedAndSave()
        Setup()
        ' seen collects, in order: the first job form's number, its save message, the second job
        ' form's number, then the listed job numbers after both new jobs and after the active-G
        ' search.
        Dim n As Integer = Seed(), seen As New List(Of String), jobs As Integer = 0
        Dim main As frmMain = Ui.Open(Of frmMain)()
        Handlers.Clear()
        ' Everything in these handlers runs inside the single Act on frmMain's "Jobs" item further
        ' down.
        Handlers("frmJobView") = Sub(f)
                                     Dim v = CType(f, frmJobView)
                                     ' The first job-form opening is the R job, filled and saved
                                     ' below; the second is the G job, left with Exit.
                                     Act(Sub() Ui.ClickItem(v.UltraExplorerBar1, "New R Job"))
                                     Act(Sub() Ui.ClickItem(v.UltraExplorerBar1, "New G Job"))
                                     seen.Add(String.Join(",", v.dg.Rows.Select(Function(r) CStr(r.Cells("JobNumber").Value))))
                                     ' Filtering on active G jobs is expected to drop the saved R
                                     ' job from the list.
                                     v.rdActiveG.Checked = True
                                     Press(v, "Search")
                                     seen.Add(String.Join(",", v.dg.Rows.Select(Function(r) CStr(r.Cells("JobNumber").Value))))
                                 End Sub
        Handlers("frmJobEdit") = Sub(f)
                                     Dim j = CType(f, frmJobEdit)
                                     seen.Add(j.txtNumber.Text)
                                     jobs += 1
                                     ' A single-line If runs every statement after Then, so the G
                                     ' job is recorded, then left with Exit unsaved before the
                                     ' handler returns.
                                     If jobs = 2 Then Ui.ClickItem(j.UltraExplorerBar1, "Exit") : Return
                                     j.txtDescription.Text = "Tank farm"
                                     Act(Sub() j.btnCustomer.PerformClick())
                                     ' The customer picked has one contact from Setup, so row 0 is
                                     ' that contact; its phone and e-mail are expected on the
                                     ' saved job.
                                     j.cmbContact.Value = j.cmbContact.Rows(0).Cells("ContactID").Value
                                     ' The construction code dialog saves "AS4041", which must
                                     ' exist afterwards alongside "B31.3".
                                     Act(Sub() j.btnConstructionCode.PerformClick())
                                     j.cmbSupervisor.Value = mWelder2
                                     ' 10% on the first NDT row goes out with the first Save; it
                                     ' is changed to 25 afterwards, and only 25 is expected in
                                     ' aJobTests.
                                     Edit(j.dgNDT, 0, "WeldPercentage", "10")
                                     Ui.ClickItem(j.UltraExplorerBar1, "Save")
                                     ' Expected to read "Status : Job Saved", the second entry of
                                     ' seen.
                                     seen.Add(j.lblMsg.Text)
                                     ' The hydro test is ticked only after the first save and is
                                     ' expected stored with 0%.
                                     Edit(j.dgHydro, RowOf(j.dgHydro, "TestID", mHydroID).Index, "CheckBoxColumn", True)
                                     Edit(j.dgNDT, 0, "WeldPercentage", "25")
                                     j.dgSections.AddNewRow()
                                     Edit(j.dgSections, 0, "JobsectionDescription", "Shop fab")
                                     ' Typing leaves focus in the combo, so its LostFocus handler
                                     ' is run by name to have the typed "B31.3" taken as the job's
                                     ' code.
                                     j.cmbConstCode.Text = "B31.3"
                                     Ui.Invoke(j, "cmbConstCode_LostFocus", j.cmbConstCode, EventArgs.Empty)
                                     Ui.ClickItem(j.UltraExplorerBar1, "Save / Exit")
                                 End Sub
        Handlers("frmCompanySelect") = Sub(f)
                                           Dim c = CType(f, frmCompanySelect)
                                           c.dg.ActiveRow = RowOf(c.dg, "CompanyID", mCustomerID)
                                           Ui.ClickItem(c.UltraExplorerBar1, "Select")
                                       End Sub
        Handlers("frmConstructionCodeEdit") = Sub(f)
                                                  CType(f, frmConstructionCodeEdit).txtValue.Text = "AS4041"
                                                  CType(f, frmConstructionCodeEdit).btnSaveExit.PerformClick()
                                              End Sub
        ' All the handlers above run within this one action; frmMain is closed once it returns.
        Act(Sub() Ui.ClickItem(main.UltraExplorerBar1, "Jobs"))
        main.Close()

        ' With a seed of 7 this is "R00007", and the G job that follows shows "G00008".
        Dim number As String = "R" & CStr(n).PadLeft(5, "0"c)
        Assert.Equal({number, "Status : Job Saved", "G" & CStr(n + 1).PadLeft(5, "0"c)}, seen.Take(3))
        Assert.Contains(number, seen(3))
        Assert.DoesNotContain(number, seen(4))
        ' The R job's save moved the seed by one; the G job, left unsaved, moves it no further.
        Assert.Equal(n + 1, Seed())
        ' Rows(...)(0) throws if the job was not saved or its ConstructionCodeID matches no code.
        Dim job As DataRow = Rows("SELECT j.*, c.ConstructionCodeDescription FROM aJobs j INNER JOIN aConstructionCodes c ON j.ConstructionCodeID = c.ConstructionCodeID WHERE JobNumber = '" & number & "'")(0)
        Assert.Equal({"Tank farm", "0299", "cara@client.example", "B31.3"}, {job("JobDescription"), job("JobPhone"), job("JobEmail"), job("ConstructionCodeDescription")})
        Assert.Equal(mCustomerID, CInt(job("CompanyID")))
        ' A count of 2 means each code is stored exactly once.
        Assert.Equal(2L, CLng(Rows("SELECT COUNT(*) FROM aConstructionCodes WHERE ConstructionCodeDescription IN ('AS4041', 'B31.3')")(0)(0)))
        ' Rows come as TestID:percentage joined by ";", so with a hydro test id of 5 the text is
        ' "1:25;5:0".
        Assert.Equal("1:25;" & mHydroID & ":0", String.Join(";", Rows("SELECT TestID, JobTestPercentage FROM aJobTests WHERE JobID = " & job("JobID") & " ORDER BY TestID").Cast(Of DataRow).Select(Function(r) r(0) & ":" & r(1))))
        Assert.Equal("Shop fab", Rows("SELECT JobSectionDescription FROM aJobSections WHERE JobID = " & job("JobID"))(0)(0))
    End Sub

    ''' <summary>A job with spool S1, two job parts from heats H1 and H2, weld W1 joining them with welder WA, an RT test and
    ''' its NDT request, and a section; returns the job number.</summary>
    Private Shared Function ArrangeJob(ByVal number As String) As String
        ' Setup comes first since the inserts need its ids; Handlers is cleared so earlier tests'
        ' handlers cannot answer this test's forms, and callers add theirs after this returns.
        Setup()
        Handlers.Clear()
        clsDatabaseFunctions.JobInsert(number, "0", "", "Job " & number, Now, 1, 1, 1, "", mCustomerID, 0, "", "", mWelder2, False, "", False, "")
        ' Assigning the cell to a Long relies on implicit conversion.
        Dim job As Long = Rows("SELECT JobID FROM aJobs WHERE JobNumber = '" & number & "'")(0)(0)
        clsDatabaseFunctions.JobSectionsInsert(job, "Section A", False)
        clsDatabaseFunctions.SpoolsInsert("S1", Now, "", 1, "0", "D-1", False, "", False, "", False, "", Now, False, False, job)
        Dim spool As Long = Rows("SELECT SpoolID FROM aSpools WHERE JobID = " & job)(0)(0)
        ' The parts differ only by their texts: heat H1 gets certificate CH1 and batch BH1, H2
        ' gets CH2 and BH2.
        For Each heat As String In {"H1", "H2"}
            clsDatabaseFunctions.JobPartsInsert(mPartID, job, heat, "C" & heat, "", "B" & heat, False, False, "", False, 0, 0, 0, 0, 0, False, False, 1, spool, False, 0, 0)
        Next
        ' The second part is taken as p1 + 1, which holds when the two inserts receive consecutive
        ' ids.
        Dim p1 As Long = Rows("SELECT MIN(JobPartID) FROM aJobParts WHERE JobID = " & job)(0)(0)
        ' W1 joins the two parts with the same heat, certificate and batch texts the part rows
        ' carry, which later tests read back from the weld form and traceability.
        clsDatabaseFunctions.WeldsInsert("W1", spool, Now, "", 1, False, True, Now, True, Now, True, 0, "", "RPT-1", True, False, "D-1", 0, 1,
            p1, "Flange 150NB", "H1", "CH1", 0, "BH1", p1 + 1, "Flange 150NB", "H2", "CH2", 0, "BH2", 1, 1)
        Dim weld As Long = clsDatabaseFunctions.WeldGetWeldID(spool, "W1")
        clsDatabaseFunctions.JobPartsWeld(p1, weld, 1)
        clsDatabaseFunctions.JobPartsWeld(p1 + 1, weld, 1)
        ' The welder link uses the same employee, process and pass 1 that AddWelder types into the
        ' grid.
        clsDatabaseFunctions.WeldEmployeeLinkInsert(weld, mWelder1, mProcessID, 1)
        clsDatabaseFunctions.WeldTestInsert(weld, 4)
        ' The request carries the weld number "W1" and drawing "D-1", so "NDT Request" from the
        ' job list has an open request to show.
        clsDatabaseFunctions.NDTRequestInsert(False, Now, weld, False, "", "W1", "", "D-1", 0, 0, "", "", "", "", "", job, "", 0, "", "", "")
        Return number
    End Function

    ''' <summary>Opens the job from frmMain's "Jobs" list as the user does, hands the list to onView and each opening of
    ''' frmJobEdit (the program reopens it after a spool) to onJob.</summary>
    Private Shared Sub OpenJob(ByVal number As String, ByVal onView As Action(Of frmJobView), ByVal onJob As Action(Of frmJobEdit, Integer))
        ' Counts job-form openings for this call only, so onJob can tell the first opening from
        ' the one after a spool form closes.
        Dim opened As Integer = 0
        Handlers("frmJobView") = Sub(f)
                                     Dim v = CType(f, frmJobView)
                                     ' View All and Search list every job whatever its status, so
                                     ' RowOf can find the number.
                                     v.rdViewAll.Checked = True
                                     Press(v, "Search")
                                     v.dg.ActiveRow = RowOf(v.dg, "JobNumber", number)
                                     If onView IsNot Nothing Then onView(v)
                                     ' The row is selected again because onView may search, filter
                                     ' or open other forms that change the active row.
                                     v.dg.ActiveRow = RowOf(v.dg, "JobNumber", number)
                                     Act(Sub() Ui.ClickItem(v.UltraExplorerBar1, "Edit Job"))
                                 End Sub
        Handlers("frmJobEdit") = Sub(f)
                                     opened += 1
                                     onJob(CType(f, frmJobEdit), opened)
                                 End Sub
        Dim main As frmMain = Ui.Open(Of frmMain)()
        Act(Sub() Ui.ClickItem(main.UltraExplorerBar1, "Jobs"))
        main.Close()
    End Sub

    ''' <summary>From the list a job's NDT requests and the job itself; in the job its welders,
    ''' a section's quote and final quote, and a spool found by the spool search.</summary>
    <Fact>
    Public Sub EditJobOpensItsForms()
        Dim seen As New List(Of String), number As String = ArrangeJob("R90001")
        ' Each handler adds one entry, so the order of seen follows the order the forms open.
        Handlers("frmNDTRequestView") = Sub(f) seen.Add(f.Name & " " & CType(f, frmNDTRequestView).dg.Rows(0).Cells("NDTRequestWeldNo").Value)
        Handlers("frmQuotes") = Sub(f) seen.Add(f.Name & " " & gJobSectionID)
        ' The viewer's first line is expected to name the report, rptQuoteReport.
        Handlers("frmReportViewer") = Sub(f) seen.Add(CType(f, frmReportViewer).CrystalReportViewer1.Lines(0))
        Handlers("frmSpoolEdit") = Sub(f)
                                       Dim s = CType(f, frmSpoolEdit)
                                       seen.Add(s.txtNumber.Text & " " & s.txtSpoolNumber.Text)
                                       Ui.ClickItem(s.UltraExplorerBar1, "Exit")
                                   End Sub
        OpenJob(number,
                Sub(v) Act(Sub() Ui.ClickItem(v.UltraExplorerBar1, "NDT Request")),
                Sub(j, opened)
                    ' The second opening follows the spool form's exit; the single-line If runs
                    ' both Exit and Return.
                    If opened = 2 Then Ui.ClickItem(j.UltraExplorerBar1, "Exit") : Return
                    Dim w As UltraGridRow = j.dgEmployees.Rows(0)
                    ' Expected "Arc, Ann 1 1": ArrangeJob's welder, then the Count and Test cells.
                    seen.Add(w.Cells("Name").Value & " " & w.Cells("Count").Value & " " & w.Cells("Test").Value)
                    ' Selecting the section first is what frmQuotes is expected to see in
                    ' gJobSectionID: this job's only section id.
                    j.dgSections.ActiveRow = j.dgSections.Rows(0)
                    Act(Sub() Ui.ClickItem(j.UltraExplorerBar1, "Quote"))
                    Act(Sub() Ui.ClickItem(j.UltraExplorerBar1, "Final Quote"))
                    ' "S" is searched so the spool grid holds S1 before "Edit Spool".
                    j.txtSpoolNumber.Text = "S"
                    j.btnSpoolSearch.PerformClick()
                    j.dgSpools.ActiveRow = j.dgSpools.Rows(0)
                    Ui.ClickItem(j.UltraExplorerBar1, "Edit Spool")
                End Sub)
        Assert.Equal({"frmNDTRequestView W1", "Arc, Ann 1 1",
                      "frmQuotes " & Rows("SELECT JobSectionID FROM aJobSections s INNER JOIN aJobs j ON s.JobID = j.JobID WHERE JobNumber = '" & number & "'")(0)(0),
                      "rptQuoteReport", "R90001 S1"}, seen)
    End Sub

    ''' <summary>In a spool opened with "Edit Spool": its note saved, a surface test ticked,
    ''' parts searched and added from two picked stock rows (each part with its row's heat, each row less the quantity),
    ''' a part deleted, the spool copied with its weld and the copy revised.</summary>
    <Fact>
    Public Sub SpoolEditSavesTestsPartsCopyAndRevision()
        Dim number As String = ArrangeJob("R90002"), seen As New List(Of String)
        ' Two stock rows of the flange: heat S5 with 5 on hand and S3 with 3.
        clsDatabaseFunctions.InventoryInsert(mPartID, 5, 0, False, 0, 0, 0, "S5", "CS5", "BS5")
        clsDatabaseFunctions.InventoryInsert(mPartID, 3, 0, False, 0, 0, 0, "S3", "CS3", "BS3")
        ' Every message box is answered Yes.
        Handlers("MessageBoxForm") = Sub(f) Press(f, "Yes")
        Handlers("frmInventorySelect") = Sub(f)
                                             Dim i = CType(f, frmInventorySelect)
                                             ' Both stock rows are ticked, so one add makes a job
                                             ' part from each row, each taking the quantity typed.
                                             For Each heat As String In {"S5", "S3"}
                                                 Edit(i.dg, RowOf(i.dg, "InventoryHeatNo", heat).Index, "CheckBoxColumn", True)
                                             Next
                                             Ui.ClickItem(i.UltraExplorerBar1, "Select")
                                         End Sub
        Handlers("frmSpoolEdit") = Sub(f)
                                       Dim s = CType(f, frmSpoolEdit)
                                       s.txtSpoolNote.Text = "Checked"
                                       Ui.ClickItem(s.UltraExplorerBar1, "Save")
                                       seen.Add(s.lblMsg.Text)
                                       ' The surface test is ticked after the spool save and is
                                       ' expected in aSpoolTests for the original spool.
                                       Edit(s.dgSurface, RowOf(s.dgSurface, "TestID", mSurfaceID).Index, "CheckBoxColumn", True)
                                       s.tbTabs.SelectedTab = s.tbTabs.Tabs(1)
                                       s.txtPartNumber.Text = "FLG"
                                       s.btnPartSearch.PerformClick()
                                       ' Only FLG-150 starts with "FLG", so one part is offered;
                                       ' adding the Integer to a List(Of String) relies on
                                       ' implicit conversion to "1".
                                       seen.Add(s.cmbParts.Rows.Count)
                                       s.cmbParts.Value = mPartID
                                       ' Quantity 2 from each ticked row: S5 goes from 5 to 3 and
                                       ' S3 from 3 to 1.
                                       s.txtPartQuantity.Text = "2"
                                       Act(Sub() s.btnPartAdd.PerformClick())
                                       ' The S5 part is deleted while its stock stays at 3, so
                                       ' deleting a job part is expected not to return stock.
                                       s.dgParts.ActiveRow = RowOf(s.dgParts, "JobPartHeatCertificate", "CS5")
                                       Act(Sub() Ui.ClickItem(s.UltraExplorerBar1, "Delete Part"))
                                       s.tbTabs.SelectedTab = s.tbTabs.Tabs(0)
                                       ' Copy makes "Copy of S1" at revision 0 and the form then
                                       ' shows it, so Revision raises the copy to revision 1 while
                                       ' S1 stays at 0.
                                       Ui.ClickItem(s.UltraExplorerBar1, "Copy")
                                       Ui.ClickItem(s.UltraExplorerBar1, "Revision")
                                       Ui.ClickItem(s.UltraExplorerBar1, "Exit")
                                   End Sub
        OpenSpool(number)

        Dim job As String = "(SELECT JobID FROM aJobs WHERE JobNumber = '" & number & "')"
        Assert.Equal({"Spool saved", "1"}, seen)
        Dim spools = Rows("SELECT SpoolID, SpoolNumber, SpoolRevision, SpoolNote FROM aSpools WHERE JobID = " & job & " ORDER BY SpoolID")
        ' Ordered by SpoolID: the original, the copy, then the copy's revision, each with the note
        ' "Checked".
        Assert.Equal("S1 0 Checked|Copy of S1 0 Checked|Copy of S1 1 Checked", String.Join("|", spools.Cast(Of DataRow).Select(Function(r) r(1) & " " & r(2) & " " & r(3))))
        Assert.Equal(1L, CLng(Rows("SELECT COUNT(*) FROM aSpoolTests WHERE TestID = " & mSurfaceID & " AND SpoolID = " & spools(0)(0))(0)(0)))
        ' H1 and H2 from ArrangeJob plus the S3 part; the S5 part was deleted.
        Assert.Equal("H1 H2 S3", String.Join(" ", Rows("SELECT JobPartHeatNumber FROM aJobParts WHERE JobID = " & job & " ORDER BY JobPartID").Cast(Of DataRow).Select(Function(r) r(0))))
        Assert.Equal("S5:3 S3:1", String.Join(" ", Rows("SELECT InventoryHeatNo, InventoryQuantityOnHand FROM aInventory WHERE InventoryHeatNo IN ('S5', 'S3') ORDER BY InventoryID").Cast(Of DataRow).Select(Function(r) r(0) & ":" & r(1))))
        ' The copied spool's weld keeps W1's number, heats, certificate, batch, report name and
        ' inspection flags.
        Dim copy As DataRow = Rows("SELECT * FROM aWelds WHERE SpoolID = " & spools(1)(0))(0)
        Assert.Equal({"W1", "H1", "CH1", "BH1", "H2", "RPT-1", "True", "True"}, {copy("WeldNumber"), copy("WeldPart1HeatNumber"), copy("WeldPart1HeatCert"), copy("WeldPart1BatchNumber"), copy("WeldPart2HeatNumber"), copy("WeldNDTReportName"), CStr(CBool(copy("WeldIsInspected"))), CStr(CBool(copy("WeldNDTResultPass")))})
    End Sub

    ''' <summary>Adds a welder with the process and the root pass in the weld's add-row.</summary>
    Private Shared Sub AddWelder(ByVal w As frmWeldEdit, ByVal welder As Integer)
        w.dgEmployees.AddNewRow()
        ' AddNewRow makes the add-row active, and its index is used for all three edits.
        Dim row As Integer = w.dgEmployees.ActiveRow.Index
        Edit(w.dgEmployees, row, "WeldEmployeeLinkEmployeeID", welder)
        Edit(w.dgEmployees, row, "WeldEmployeeLinkProcessID", mProcessID)
        Edit(w.dgEmployees, row, "WeldEmployeeLinkPassID", 1)
    End Sub

    ''' <summary>From a spool added with "Add Spool": a new weld numbered W1 with its two
    ''' parts' heats, welders with process and pass, an NDT test raising its request and, unticked, removing it, a copy
    ''' numbered W2, a field weld FW1, then the weld edited again to swap its welder and repaired as RW1.</summary>
    <Fact>
    Public Sub WeldEditSavesCopiesRepairsAndTests()
        Dim number As String = ArrangeJob("R90003"), seen As New List(Of String), welds As Integer = 0
        ' The lowest H1 job part in the database and the next id are the parts the new weld joins.
        Dim part As Long = Rows("SELECT MIN(JobPartID) FROM aJobParts WHERE JobPartHeatNumber = 'H1'")(0)(0)
        ' Counts requests for the current gWeldID that also have a weld test, so it reads 1 only
        ' while both rows exist.
        Dim request As Func(Of String) = Function() Rows("SELECT COUNT(*) FROM aNDTRequest r INNER JOIN aWeldTests t ON r.WeldID = t.WeldID WHERE r.WeldID = " & gWeldID)(0)(0).ToString()
        ' The weld form opens three times, from "New Weld", "New Field" and "Edit Weld" on W1;
        ' welds tells the openings apart.
        Handlers("frmWeldEdit") = Sub(f)
                                      Dim w = CType(f, frmWeldEdit)
                                      welds += 1
                                      seen.Add(w.txtWeldNumber.Text)
                                      ' The field weld is only recorded with its default number,
                                      ' expected FW1, and saved.
                                      If welds = 2 Then Ui.ClickItem(w.UltraExplorerBar1, "Save / Exit") : Return
                                      If welds = 3 Then
                                          ' Reopened, W1 shows its first part's heat and one
                                          ' welder row: "H1 1".
                                          seen.Add(w.txtPart1HeatNo.Text & " " & w.dgEmployees.Rows.Count)
                                          w.dgEmployees.ActiveRow = w.dgEmployees.Rows(0)
                                          ' The WA row is deleted and WB added, so W1 is expected
                                          ' to keep a single welder link, WB.
                                          Ui.ClickItem(w.UltraExplorerBar1, "Delete")
                                          AddWelder(w, mWelder2)
                                          ' Repair is expected to number the new weld RW1, leave
                                          ' W1 inactive with history and give RW1 W1's WeldOrder.
                                          Ui.ClickItem(w.UltraExplorerBar1, "Repair")
                                          seen.Add(w.txtWeldNumber.Text)
                                          Return
                                      End If
                                      w.cmbPart1.Value = part
                                      w.cmbPart2.Value = part + 1
                                      ' Choosing the parts fills the heat, certificate and batch
                                      ' boxes: "H1CH1BH1 H2" from the ArrangeJob parts.
                                      seen.Add(w.txtPart1HeatNo.Text & w.txtPart1HeatCert.Text & w.txtPart1Batch.Text & " " & w.txtPart2HeatNo.Text)
                                      AddWelder(w, mWelder1)
                                      Dim rt As Integer = RowOf(w.dgNDT, "TestDescription", "RT").Index
                                      ' Ticking RT is expected to put the weld on an NDT request,
                                      ' with its message and a count of 1; unticking removes it,
                                      ' count 0.
                                      Edit(w.dgNDT, rt, "CheckBoxColumn", True)
                                      seen.Add(w.lblMsg.Text & " " & request())
                                      Edit(w.dgNDT, rt, "CheckBoxColumn", False)
                                      seen.Add(request())
                                      Ui.ClickItem(w.UltraExplorerBar1, "Save")
                                      seen.Add(w.lblMsg.Text)
                                      ' Copy after the save gives the next number, W2.
                                      Ui.ClickItem(w.UltraExplorerBar1, "Copy")
                                      seen.Add(w.txtWeldNumber.Text)
                                  End Sub
        Handlers("frmSpoolEdit") = Sub(f)
                                       Dim s = CType(f, frmSpoolEdit)
                                       ' The new spool is saved as S2 on drawing D-2, the pair the
                                       ' SQL below finds it by.
                                       s.txtSpoolNumber.Text = "S2"
                                       s.txtSpoolDrawing.Text = "D-2"
                                       Ui.ClickItem(s.UltraExplorerBar1, "Save")
                                       s.tbTabs.SelectedTab = s.tbTabs.Tabs(2)
                                       Act(Sub() Ui.ClickItem(s.UltraExplorerBar1, "New Weld"))
                                       Act(Sub() Ui.ClickItem(s.UltraExplorerBar1, "New Field"))
                                       s.dgWelds.ActiveRow = RowOf(s.dgWelds, "WeldNumber", "W1")
                                       Act(Sub() Ui.ClickItem(s.UltraExplorerBar1, "Edit Weld"))
                                       s.tbTabs.SelectedTab = s.tbTabs.Tabs(0)
                                       Ui.ClickItem(s.UltraExplorerBar1, "Exit")
                                   End Sub
        ' The first job-form opening adds the spool; the second, after the spool form closes,
        ' exits.
        OpenJob(number, Nothing, Sub(j, opened) Ui.ClickItem(j.UltraExplorerBar1, If(opened = 1, "Add Spool", "Exit")))

        Assert.Equal({"W1", "H1CH1BH1 H2", "Weld Added to NDT Request Form. 1", "0", "Weld saved.", "W2", "FW1", "W1", "H1 1", "RW1"}, seen)
        Dim spool As String = "(SELECT SpoolID FROM aSpools WHERE SpoolNumber = 'S2' AND SpoolDrawing = 'D-2')"
        ' Sorted by number: W1 is the replaced weld, inactive with history; the field, repair and
        ' copied welds are active.
        Assert.Equal("FW1 True False|RW1 True False|W1 False True|W2 True False", String.Join("|", Rows("SELECT WeldNumber, WeldIsActive, WeldHasHistory FROM aWelds WHERE SpoolID = " & spool & " ORDER BY WeldNumber").Cast(Of DataRow).Select(Function(r) r(0) & " " & CBool(r(1)) & " " & CBool(r(2)))))
        Dim w1 As DataRow = Rows("SELECT * FROM aWelds WHERE WeldNumber = 'W1' AND SpoolID = " & spool)(0)
        Assert.Equal({part, part + 1}, {CLng(w1("WeldPart1ID")), CLng(w1("WeldPart2ID"))})
        Assert.Equal(w1("WeldOrder"), Rows("SELECT WeldOrder FROM aWelds WHERE WeldNumber = 'RW1' AND SpoolID = " & spool)(0)(0))
        Assert.Equal(CStr(mWelder2), Rows("SELECT WeldEmployeeLinkEmployeeID FROM aWeldEmployeeLink WHERE WeldID = " & w1("WeldID"))(0)(0).ToString())
        Assert.Equal(1L, CLng(Rows("SELECT COUNT(*) FROM aWeldEmployeeLink WHERE WeldID = " & w1("WeldID"))(0)(0)))
        ' The part's first weld link already holds the ArrangeJob weld, so this W1 is expected in
        ' JobPartWeld2.
        Assert.Equal(w1("WeldID").ToString(), Rows("SELECT JobPartWeld2 FROM aJobParts WHERE JobPartID = " & part)(0)(0).ToString())
    End Sub

    ''' <summary>Opens the job's first spool with "Edit Spool"; the spool form goes to its handler.</summary>
    Private Shared Sub OpenSpool(ByVal number As String)
        ' The job form opens again once the spool form closes; that second opening only exits.
        OpenJob(number, Nothing, Sub(j, opened)
                                     If opened = 2 Then Ui.ClickItem(j.UltraExplorerBar1, "Exit") : Return
                                     j.dgSpools.ActiveRow = j.dgSpools.Rows(0)
                                     Ui.ClickItem(j.UltraExplorerBar1, "Edit Spool")
                                 End Sub)
    End Sub

    ''' <summary>Adding an elbow from stock offers only the elbow's stock rows, and the job part takes its heat.</summary>
    <Fact>
    Public Sub SpoolPartFromStockOffersOnlyItsOwnStock()
        Dim number As String = ArrangeJob("R90111"), shown As String = Nothing
        clsDatabaseFunctions.PartsInsert("ELB-90", "Elbow", "Elbow 90", True, 10, Now, "", 0, "", "", "", "", "", "", False, False,
            Rows("SELECT MAX(PartCategoryID) FROM aPartCategories")(0)(0), 1)
        Dim elbow As Integer = Rows("SELECT PartID FROM aParts WHERE PartNumber = 'ELB-90'")(0)(0)
        ' One stock row each for the flange (heat P1) and the elbow (heat E1).
        clsDatabaseFunctions.InventoryInsert(mPartID, 5, 0, False, 0, 0, 0, "P1", "CP1", "BP1")
        clsDatabaseFunctions.InventoryInsert(elbow, 5, 0, False, 0, 0, 0, "E1", "CE1", "BE1")
        Handlers("MessageBoxForm") = Sub(f) Press(f, "Yes")
        Handlers("frmInventorySelect") = Sub(f)
                                             Dim i = CType(f, frmInventorySelect)
                                             ' Records the heats offered, expected to be E1 alone.
                                             shown = String.Join(" ", i.dg.Rows.Select(Function(r) r.Cells("InventoryHeatNo").Value))
                                             ' Row 0 is ticked without lookup since the elbow's
                                             ' row is expected to be the only one.
                                             Edit(i.dg, 0, "CheckBoxColumn", True)
                                             Ui.ClickItem(i.UltraExplorerBar1, "Select")
                                         End Sub
        Handlers("frmSpoolEdit") = Sub(f)
                                       Dim s = CType(f, frmSpoolEdit)
                                       s.tbTabs.SelectedTab = s.tbTabs.Tabs(1)
                                       s.txtPartNumber.Text = "ELB"
                                       s.btnPartSearch.PerformClick()
                                       s.cmbParts.Value = elbow
                                       s.txtPartQuantity.Text = "1"
                                       Act(Sub() s.btnPartAdd.PerformClick())
                                   End Sub
        OpenSpool(number)
        Assert.Equal("E1", shown)
        Assert.Equal("E1", Rows("SELECT JobPartHeatNumber FROM aJobParts WHERE PartID = " & elbow)(0)(0))
    End Sub

    ''' <summary>In a weld that has a welder, two more added one after the other in the add-row are both stored.</summary>
    <Fact>
    Public Sub WeldEditAddsSeveralWelders()
        Dim number As String = ArrangeJob("R90119")
        Handlers("frmWeldEdit") = Sub(f)
                                      ' Two welders are added in turn after the existing WA link.
                                      AddWelder(CType(f, frmWeldEdit), mWelder2)
                                      AddWelder(CType(f, frmWeldEdit), mWelder1)
                                  End Sub
        Handlers("frmSpoolEdit") = Sub(f)
                                       Dim s = CType(f, frmSpoolEdit)
                                       s.tbTabs.SelectedTab = s.tbTabs.Tabs(2)
                                       s.dgWelds.ActiveRow = RowOf(s.dgWelds, "WeldNumber", "W1")
                                       Act(Sub() Ui.ClickItem(s.UltraExplorerBar1, "Edit Weld"))
                                   End Sub
        OpenSpool(number)
        Dim links = Rows("SELECT l.WeldEmployeeLinkEmployeeID FROM aWeldEmployeeLink l JOIN aWelds w ON l.WeldID = w.WeldID JOIN aSpools s ON w.SpoolID = s.SpoolID JOIN aJobs j ON s.JobID = j.JobID WHERE j.JobNumber = '" & number & "' ORDER BY l.WeldEmployeeLinkID")
        ' Ordered by link id: WA from ArrangeJob, then WB and WA added here, so one welder may be
        ' linked to a weld twice.
        Assert.Equal({mWelder1, mWelder2, mWelder1}, links.Cast(Of DataRow).Select(Function(r) CInt(r(0))))
    End Sub

    ''' <summary>Saves a file dialog under path as the user does: the name typed, then the Save button.</summary>
    Private Shared Sub SaveAs(ByVal dialog As Form, ByVal path As String)
        ' Only the exact ComboBox type with DropDown style is taken as the file name box; derived
        ' combo types are skipped.
        All(dialog).OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
        Press(dialog, "Save")
    End Sub

    ''' <summary>"Traceability" from a spool builds two rows per weld with its welder, procedure and
    ''' tests, and "Excel" writes them to the file picked.</summary>
    <Fact>
    Public Sub TraceabilityRowsPerWeldAndExcel()
        Dim number As String = ArrangeJob("R90004"), file As String = Path.Combine(Path.GetTempPath(), "trace-" & Guid.NewGuid().ToString("N") & ".xls")
        Dim shown As String = ""
        ' The lambda reads file when a dialog opens, so reassigning file later sends the second
        ' export to the new path.
        Handlers("DialogForm") = Sub(f) SaveAs(f, file)
        Handlers("frmTraceabilityView") = Sub(f)
                                              Dim t = CType(f, frmTraceabilityView)
                                              ' Two rows per weld, one per part heat: "W1 H1|W1
                                              ' H2".
                                              shown = String.Join("|", t.dg.Rows.Select(Function(r) r.Cells("TraceabilityWeldNumber").Value & " " & r.Cells("TraceabilityHeatNo").Value))
                                              Act(Sub() Ui.ClickItem(t.UltraExplorerBar1, "Excel"))
                                          End Sub
        Handlers("frmSpoolEdit") = Sub(f)
                                       Dim s = CType(f, frmSpoolEdit)
                                       Act(Sub() Ui.ClickItem(s.UltraExplorerBar1, "Traceability"))
                                       Ui.ClickItem(s.UltraExplorerBar1, "Exit")
                                   End Sub
        OpenSpool(number)

        Assert.Equal("W1 H1|W1 H2", shown)
        Dim trace = Rows("SELECT TraceabilityWelderID1, TraceabilityProcedure, TraceabilityRT, TraceabilityPass1 FROM aTraceability WHERE JobID = (SELECT JobID FROM aJobs WHERE JobNumber = '" & number & "')")
        ' Both rows carry welder code WA, procedure "Default" and RT.
        Assert.Equal("WA Default RT|WA Default RT", String.Join("|", trace.Cast(Of DataRow).Select(Function(r) r(0) & " " & r(1) & " " & r(2))))
        ' Only the header text and a heat are checked in the exported file.
        Dim sheet As String = IO.File.ReadAllText(file)
        Assert.Contains("Weld No.", sheet)
        Assert.Contains("H2", sheet)

        ' A second weld by the same welder whose part 1 batch repeats the first weld's: that batch is padded, and its part 2
        ' row keeps its own heat certificate and batch.
        Dim job As Long = Rows("SELECT JobID FROM aJobs WHERE JobNumber = '" & number & "'")(0)(0)
        Dim spool As Long = Rows("SELECT SpoolID FROM aSpools WHERE JobID = " & job)(0)(0), p1 As Long = Rows("SELECT MIN(JobPartID) FROM aJobParts WHERE JobID = " & job)(0)(0)
        ' W2's part 1 batch is BH2, the same as W1's part 2 batch.
        clsDatabaseFunctions.WeldsInsert("W2", spool, Now, "", 1, False, True, Now, True, Now, True, 0, "", "RPT-2", True, False, "D-1", 0, 1,
            p1, "Flange 150NB", "H3", "CH3", 0, "BH2", p1 + 1, "Flange 150NB", "H4", "CH4", 0, "BH4", 1, 1)
        clsDatabaseFunctions.WeldEmployeeLinkInsert(clsDatabaseFunctions.WeldGetWeldID(spool, "W2"), mWelder1, mProcessID, 1)
        file = Path.Combine(Path.GetTempPath(), "trace-" & Guid.NewGuid().ToString("N") & ".xls")
        ' Opening the spool again runs the same frmSpoolEdit and frmTraceabilityView handlers,
        ' rebuilding the rows now that W2 exists.
        OpenSpool(number)
        trace = Rows("SELECT TraceabilityHeatCert, TraceabilityBatch1 FROM aTraceability WHERE TraceabilityWeldNumber = 'W2' AND JobID = " & job & " ORDER BY TraceabilityID")
        ' Ordered by TraceabilityID: part 1's row "CH3" with the padded batch "BH2 ", then part
        ' 2's row "CH4 BH4".
        Assert.Equal("CH3 BH2 |CH4 BH4", String.Join("|", trace.Cast(Of DataRow).Select(Function(r) r(0) & " " & r(1))))
    End Sub

    ''' <summary>"NDT Request" from the job list shows the open request filled from its weld, saves an
    ''' OD typed in the grid and the header fields on the next click, exports the grid to Excel, shows the report and mails
    ''' its PDF into the outbox as HTML. The body comes from RWSignature.htm beside the program (Application.StartupPath,
    ''' the test host's folder here), so the shipped template is put through the form's own filling.</summary>
    <Fact>
    Public Sub NDTRequestsListEditsAndOutputs()
        Dim number As String = ArrangeJob("R90005"), dir As String = Path.Combine(Path.GetTempPath(), "ndt-" & Guid.NewGuid().ToString("N"))
        ' Dialogs take these paths in turn, requests.xls for the Excel export and request.pdf for
        ' the PDF; a third dialog would find the queue empty and throw.
        Dim files As New Queue(Of String)({Path.Combine(dir, "requests.xls"), Path.Combine(dir, "request.pdf")}), seen As New List(Of String)
        ApplicationVariables.gUserID = 0 ' no user linked to a contact: the signature is the Administrator's
        Directory.CreateDirectory(dir)
        ' Mail is expected as an .eml file in this Outbox folder, read back below.
        DatabaseFixture.SetAppSetting("OutlookOutbox", Path.Combine(dir, "Outbox"))
        Handlers("DialogForm") = Sub(f) SaveAs(f, files.Dequeue())
        Handlers("frmReportViewer") = Sub(f) seen.Add(CType(f, frmReportViewer).CrystalReportViewer1.Text)
        Handlers("frmNDTRequestView") = Sub(f)
                                            Dim n = CType(f, frmNDTRequestView)
                                            Dim r As UltraGridRow = n.dg.Rows(0)
                                            ' The header label, then the request's weld, spool,
                                            ' procedure, welder, pass and NDT type: expected "RT :
                                            ' yes W1 S1 Default WA Root RT".
                                            seen.Add(n.lblRT.Text & " " & String.Join(" ", {"NDTRequestWeldNo", "NDTRequestSpoolNo", "NDTRequestWPS", "NDTRequestWelderCode", "NDTRequestWeldPass", "NDTRequestNDTType"}.Select(Function(k) r.Cells(k).Value)))
                                            Edit(n.dg, 0, "NDTRequestOD", 168.3)
                                            ' A cleared wall thickness is expected stored as 0.
                                            Edit(n.dg, 0, "NDTRequestWT", DBNull.Value) ' cleared
                                            Edit(n.dg, 0, "NDTRequestComment", "Check")
                                            n.txtLocation.Text = "Bay 3"
                                            n.txtVisual.Text = "50"
                                            ' The grid edits and the location and visual typed
                                            ' above are expected stored once this click is done;
                                            ' the request row is checked below.
                                            Act(Sub() Ui.ClickItem(n.UltraExplorerBar1, "Excel"))
                                            Act(Sub() Ui.ClickItem(n.UltraExplorerBar1, "PDF"))
                                            Act(Sub() Ui.ClickItem(n.UltraExplorerBar1, "Email"))
                                            ' The form's ParseContents is run on the template
                                            ' beside the test host; its output must hold the
                                            ' request sentence and the Administrator's address and
                                            ' have no "!" left.
                                            seen.Add(CStr(Ui.Invoke(n, "ParseContents", File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RWSignature.htm")))))
                                            Ui.ClickItem(n.UltraExplorerBar1, "Exit")
                                        End Sub
        OpenJob(number, Sub(v) Act(Sub() Ui.ClickItem(v.UltraExplorerBar1, "NDT Request")), Sub(j, opened) Ui.ClickItem(j.UltraExplorerBar1, "Exit"))

        Assert.Equal("RT : yes W1 S1 Default WA Root RT", seen(0))
        ' The viewer opened by the PDF step is expected to carry the RT label.
        Assert.Contains("TextRT: RT : yes", seen(1))
        Dim request As DataRow = Rows("SELECT * FROM aNDTRequest WHERE NDTRequestJobID = (SELECT JobID FROM aJobs WHERE JobNumber = '" & number & "')")(0)
        Assert.Equal({"168.3", "0", "Bay 3", "50", "Check"}, {CStr(request("NDTRequestOD")), CStr(request("NDTRequestWT")), CStr(request("NDTRequestLocation")), CStr(request("NDTRequestVisual")), CStr(request("NDTRequestComment"))})
        Assert.Contains("W1", File.ReadAllText(Path.Combine(dir, "requests.xls")))
        ' Exactly one .eml is expected; Single throws otherwise.
        Dim mail As String = File.ReadAllText(Directory.GetFiles(Path.Combine(dir, "Outbox"), "*.eml").Single())
        Assert.Contains("Subject: Request NDT Test", mail)
        ' The mail names the attached request.pdf, which is expected somewhere under the Outbox
        ' and to start with the PDF header.
        Assert.Contains("/request.pdf", mail)
        Assert.Contains("Content-Type: text/html", mail)
        Assert.Contains("Requesting NDT test, see attached document.", seen(2))
        Assert.Contains("admin@fabricator.example", seen(2))
        Assert.DoesNotContain("!", seen(2))
        Assert.StartsWith("%PDF", File.ReadAllText(Directory.GetFiles(Path.Combine(dir, "Outbox"), "request.pdf", SearchOption.AllDirectories).Single()))
    End Sub

    ''' <summary>A job number typed in the list finds that active job.</summary>
    <Fact>
    Public Sub TypedNumberFindsTheActiveJob()
        Dim number As String = ArrangeJob("R90006"), shown As String = Nothing
        OpenJob(number, Sub(v)
                            ' Typing the number and searching is expected to list that job alone.
                            v.txtNumber.Text = number
                            Press(v, "Search")
                            shown = String.Join(",", v.dg.Rows.Select(Function(r) CStr(r.Cells("JobNumber").Value)))
                        End Sub, Sub(j, opened) Ui.ClickItem(j.UltraExplorerBar1, "Exit"))
        Assert.Equal(number, shown)
    End Sub

    ''' <summary>After "New R Job" is left, saving an older job does not move the seed.</summary>
    <Fact>
    Public Sub SavingAnOlderJobKeepsTheSeed()
        Dim number As String = ArrangeJob("R90007"), n As Integer = Seed(), saved As String = Nothing
        ' "New R Job" gives the first job-form opening, left unsaved; OpenJob then opens the older
        ' job as the second, which is saved.
        OpenJob(number, Sub(v) Act(Sub() Ui.ClickItem(v.UltraExplorerBar1, "New R Job")),
                Sub(j, opened)
                    ' The single-line If runs the save and the read of lblMsg only on the second
                    ' opening; Exit runs on both.
                    If opened = 2 Then Ui.ClickItem(j.UltraExplorerBar1, "Save") : saved = j.lblMsg.Text
                    Ui.ClickItem(j.UltraExplorerBar1, "Exit")
                End Sub)
        Assert.Equal("Status : Job Saved", saved)
        ' Leaving the new job and saving the older one both leave the seed unchanged.
        Assert.Equal(n, Seed())
    End Sub

    ''' <summary>An opened job shows the quote of its first section; the next, with no section, $0.00.</summary>
    <Fact>
    Public Sub OpenedJobShowsItsOwnQuotePrice()
        Dim quoted As String = ArrangeJob("R90008"), seen As New List(Of String)
        ' A quote summary on the first section: the labour and equipment label is expected at
        ' $1,020.00, the 1000 and 20 added, and material at $50.00.
        clsDatabaseFunctions.QuoteSummaryInsert(1000, 0, 0, 0, 0, 0, 0, 50, 0, 0, 20, 0, Rows("SELECT JobSectionID FROM aJobSections s INNER JOIN aJobs j ON s.JobID = j.JobID WHERE JobNumber = '" & quoted & "'")(0)(0))
        clsDatabaseFunctions.JobInsert("R90009", "0", "", "No sections", Now, 1, 1, 1, "", mCustomerID, 0, "", "", mWelder2, False, "", False, "")
        ' OpenJob is given the sectionless job, but its onView first opens the quoted job, so the
        ' first job form shows the quote and the second, sectionless, shows $0.00.
        OpenJob("R90009", Sub(v)
                              v.dg.ActiveRow = RowOf(v.dg, "JobNumber", quoted)
                              Act(Sub() Ui.ClickItem(v.UltraExplorerBar1, "Edit Job"))
                          End Sub,
                Sub(j, opened)
                    seen.Add(j.lblLabourEquipment.Text & " " & j.lblMaterial.Text)
                    Ui.ClickItem(j.UltraExplorerBar1, "Exit")
                End Sub)
        Assert.Equal({"$1,020.00 $50.00", "$0.00 $0.00"}, seen)
    End Sub

    ''' <summary>After "Revision" the next "Save" writes the new revision; the old one stays as it was.</summary>
    <Fact>
    Public Sub SpoolRevisionThenSaveKeepsTheOldRevision()
        Dim number As String = ArrangeJob("R90010")
        Handlers("frmSpoolEdit") = Sub(f)
                                       Dim s = CType(f, frmSpoolEdit)
                                       ' Revision comes before the note and Save, so the save is
                                       ' expected to write a new row at revision 1 and leave the
                                       ' original untouched.
                                       Ui.ClickItem(s.UltraExplorerBar1, "Revision")
                                       s.txtSpoolNote.Text = "Rev 1"
                                       Ui.ClickItem(s.UltraExplorerBar1, "Save")
                                       Ui.ClickItem(s.UltraExplorerBar1, "Exit")
                                   End Sub
        OpenSpool(number)
        Dim spools = Rows("SELECT SpoolNumber, SpoolRevision, SpoolNote FROM aSpools WHERE JobID = (SELECT JobID FROM aJobs WHERE JobNumber = '" & number & "') ORDER BY SpoolID")
        ' The original keeps revision 0 and its empty note, hence "S1 0 " with a trailing space.
        Assert.Equal("S1 0 |S1 1 Rev 1", String.Join("|", spools.Cast(Of DataRow).Select(Function(r) r(0) & " " & r(1) & " " & r(2))))
    End Sub

End Class
