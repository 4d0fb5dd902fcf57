' Drives the start-up and licence forms against the shared test database, then checks both the
' forms and the licence tables they write. Each test either clears or sets the global request flag
' and opens a form through Ui.Open, or runs start-up under Ui.Answer and handles each form or
' message box that appears in a callback. Tests that store licence rows delete everything from
' xLicenses in a Finally block, so the next test starts unlicensed again. Serial reads the counter
' that the generate and code-creator tests expect to rise, and StopCountdown halts the restart
' screen inside those callbacks.
Imports System.IO
Imports System.Reflection

''' <summary>
''' The start and the licence forms (jobs 1-8). A new database is unlicensed.
''' </summary>
<Collection("app")>
Public Class LicensingTests

    ''' <summary>
    ''' Fixture shared by the "app" collection; it supplies the connection string restored after a
    ''' request and the work folder the code creator writes into.
    ''' </summary>
    Private ReadOnly fixture As DatabaseFixture

    Public Sub New(ByVal fixture As DatabaseFixture)
        Me.fixture = fixture
    End Sub

    ''' <summary>
    ''' Scans the licence-serial rows for the one whose first column is "Serial Number" and returns
    ''' its second column as an integer, or 0 when no such row exists; callers compare it before and
    ''' after an action to count generated codes.
    ''' </summary>
    Private Shared Function Serial() As Integer
        For Each row As DataRow In clsDatabaseFunctions.LicenseSerGetDataset().Tables(0).Rows
            If CStr(row.Item(0)) = "Serial Number" Then Return CInt(row.Item(1))
        Next
        Return 0
    End Function

    ' Stops the restart screen's countdown before it restarts the test host.
    Private Shared Sub StopCountdown(ByVal frm As Form)
        ' GetProperty returns Nothing if no non-public instance property named trm exists, so this
        ' line then throws instead of leaving the countdown running; otherwise the Timer it holds
        ' is disposed and ticks no more.
        CType(frm.GetType().GetProperty("trm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), Timer).Dispose()
    End Sub

    ''' <summary>
    ''' Puts a value in every detail field of the licence form; a test then blanks a single field,
    ''' as the company test does, to check one refusal at a time.
    ''' </summary>
    Private Shared Sub FillDetails(ByVal frm As frmLicensing)
        frm.txtCompany.Text = "Acme Steel"
        frm.txtAddress.Text = "1 Forge Road"
        frm.txtContactName.Text = "Ann Smith"
        frm.txtPhone.Text = "555 0100"
        frm.txtEmail.Text = "ann@acme.example"
    End Sub

    <Fact>
    Public Sub StartOnNewDatabaseShowsLicenceScreenAndExitEndsTheProgram()
        ' On an empty licence table start-up must show the licence form alone; the callback checks
        ' the trial button is offered and clicks Exit, and Assert.Single fails if any other form
        ' appeared.
        Dim seen As New List(Of Form)
        Ui.Answer(Sub() mdlStartUp.Main(),
                  Sub(frm)
                      seen.Add(frm)
                      If TypeOf frm Is frmLicensing Then
                          Assert.True(CType(frm, frmLicensing).btn30Trial.Visible)
                          CType(frm, frmLicensing).btnExit.PerformClick()
                      End If
                  End Sub)
        Assert.IsType(Of frmLicensing)(Assert.Single(seen))
        ' Exiting leaves the global registration state at NotRegistered.
        Assert.Equal(clsLicensing.Register.NotRegistered, gRegister)
    End Sub

    <Fact>
    Public Sub TrialRequestWithoutCompanyIsRefusedAndStoresNothing()
        ' The global request flag chooses the form's mode; cleared, it opens for a trial request
        ' with the company editable.
        gLicRequested = False
        Dim frm As frmLicensing = Ui.Open(Of frmLicensing)()
        FillDetails(frm)
        frm.txtCompany.Text = ""
        Dim message As String = Nothing
        ' The message box raised by the click is read in the answer callback, so PerformClick
        ' returns once it is handled.
        Ui.Answer(Sub() frm.btn30Trial.PerformClick(), Sub(box) message = Ui.MessageText(box))
        Assert.Equal("Error you must fill in company name.", message)
        ' Empty filters return every licence row, so a count of 0 shows the refused request stored
        ' nothing.
        Assert.Equal(0, clsDatabaseFunctions.LicenseGetDataset("", "").Tables(0).Rows.Count)
        frm.Close()
    End Sub

    <Fact>
    Public Sub TrialRequestStoresTheCompanyAndTheNextStartShowsItLocked()
        Dim seen As New List(Of String)
        Try
            Ui.Answer(Sub() mdlStartUp.Main(),
                      Sub(frm)
                          ' Each form is recorded as type name and text, so the expected list
                          ' fixes both order and content: licence form, the Internet message box,
                          ' then the restart screen.
                          seen.Add(frm.GetType().Name & ":" & Ui.MessageText(frm))
                          If TypeOf frm Is frmRestartScreen Then StopCountdown(frm)
                          If TypeOf frm Is frmLicensing Then
                              FillDetails(frm)
                              ' The trial click opens a message box; the nested answer records its
                              ' caption and text.
                              Ui.Answer(Sub() CType(frm, frmLicensing).btn30Trial.PerformClick(), Sub(box) seen.Add(box.Text & ":" & Ui.MessageText(box)))
                          End If
                      End Sub)
            Assert.Equal(clsLicensing.Register.Requested, gRegister)
            Assert.Equal({"frmLicensing:Licensing", "Request 30 days Key:Internet", "frmRestartScreen:Restarting Program ..."}, seen)
            Dim secure As New clsSecurity
            ' Keys are stored encrypted as well, so each is decrypted to build a plain key to
            ' stored value map.
            Dim stored = clsDatabaseFunctions.LicenseGetDataset("", "").Tables(0).Rows.Cast(Of DataRow)().ToDictionary(
                Function(r) secure.DESDecryptString(CStr(r(0))), Function(r) CStr(r(1)))
            ' The company value must decrypt to the typed name yet differ from it as stored.
            Assert.Equal("Acme Steel", secure.DESDecryptString(stored("Company")))
            Assert.NotEqual("Acme Steel", stored("Company"))

            Dim company As frmLicensing = Nothing
            ' A second start now finds the request, so the licence form reopens filled from the
            ' stored rows with the company field locked.
            Ui.Answer(Sub() mdlStartUp.Main(),
                      Sub(frm)
                          If TypeOf frm Is frmLicensing Then
                              company = frm
                              Assert.Equal("ann@acme.example", company.txtEmail.Text)
                              Assert.False(company.txtCompany.Enabled)
                          End If
                      End Sub)
            Assert.NotNull(company)
        Finally
            ' Removing every licence row returns the database to unlicensed for the other tests,
            ' even after a failed assertion.
            clsDatabaseFunctions.SQLExecuteNonQuery("DELETE FROM xLicenses")
            ' The request rewrote the configuration file and reloaded its settings.
            DatabaseFixture.SetAppSetting("ConnectionString", fixture.Connection)
        End Try
    End Sub

    <Fact>
    Public Sub ActivationCodeThatDoesNotDecodeLeavesTheProgramUnlicensed()
        gLicRequested = False
        Dim frm As frmLicensing = Ui.Open(Of frmLicensing)()
        FillDetails(frm)
        ' Four codes that do not decode: after the activate click the form is disposed and the
        ' global state is Expired, yet a fresh registration check still reports NotRegistered
        ' because nothing was stored.
        frm.txtActivationCode1.Text = "AAAAAA"
        frm.txtActivationCode2.Text = "BBBBBB"
        frm.txtActivationCode3.Text = "CCCCCC"
        frm.txtActivationCode4.Text = "DDDDDD"
        frm.btnActive.PerformClick()
        Assert.Equal(clsLicensing.Register.Expired, gRegister)
        Assert.True(frm.IsDisposed)
        Assert.Equal(clsLicensing.Register.NotRegistered, New clsLicensing().CheckIfRegistered())
    End Sub

    <Fact>
    Public Sub RequestedLicenceShowsTheStoredCompanyLocked()
        Dim secure As New clsSecurity
        ' The company row is inserted the way a request stores it, key and value both encrypted,
        ' so the form can find and decrypt it.
        Assert.True(clsDatabaseFunctions.LicenseInsert(secure.DESEncryptString("Company"), secure.DESEncryptString("Acme Steel")))
        Try
            ' With the flag set the form opens in activation mode: company filled and locked,
            ' trial button hidden.
            gLicRequested = True
            Dim frm As frmLicensing = Ui.Open(Of frmLicensing)()
            Assert.Equal("Acme Steel", frm.txtCompany.Text)
            Assert.False(frm.txtCompany.Enabled)
            Assert.False(frm.btn30Trial.Visible)
            frm.Close()
        Finally
            clsDatabaseFunctions.SQLExecuteNonQuery("DELETE FROM xLicenses")
        End Try
    End Sub

    <Fact>
    Public Sub VendorCodeShowsGenerateButtonWhichCountsTheSerial()
        gLicRequested = False
        Dim frm As frmLicensing = Ui.Open(Of frmLicensing)()
        Assert.False(frm.btnGenerateActiveCode.Visible)
        ' This code, activated alone from the first box, reveals the generate button and clears
        ' the box instead of activating.
        frm.txtActivationCode1.Text = "190676"
        frm.btnActive.PerformClick()
        Assert.True(frm.btnGenerateActiveCode.Visible)
        Assert.Equal("", frm.txtActivationCode1.Text)

        ' Each generate click must raise the stored serial by exactly one.
        Dim before As Integer = Serial()
        frm.btnGenerateActiveCode.PerformClick()
        Assert.Equal(before + 1, Serial())
        frm.Close()
    End Sub

    <Fact>
    Public Sub CodeCreatorStoresNextSerialAndWritesItsCodesFile()
        Dim before As Integer = Serial()
        ' The current folder is saved here and restored in Finally, because the codes file is
        ' written to whichever folder is current.
        Dim folder As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = fixture.WorkFolder
        Try
            Dim frm As frmActiveCodeCreator = Ui.Open(Of frmActiveCodeCreator)()
            frm.txtNumberofCodes.Text = "3"
            ' The save dialog is cancelled, so the codes file is written in the current folder.
            Ui.Answer(Sub() frm.btnCreateCode.PerformClick(), Sub(dialog) dialog.Close())
            ' Three codes advance the serial by three; the file has "Codes" on its fourth line and
            ' one tab-indented line per code.
            Assert.Equal(before + 3, Serial())
            Dim lines As String() = File.ReadAllLines(Path.Combine(fixture.WorkFolder, "Activate Key.lic"))
            Assert.Equal("Codes", lines(3))
            Assert.Equal(3, lines.Count(Function(l) l.StartsWith(vbTab)))
        Finally
            Environment.CurrentDirectory = folder
        End Try
    End Sub

    <Fact>
    Public Sub RestartScreenCountsDown()
        Dim frm As frmRestartScreen = Ui.Open(Of frmRestartScreen)()
        ' The label starts at 10 seconds; the loop pumps messages for at most 5 seconds until the
        ' progress bar reaches 12, when the label must read 9 seconds.
        Assert.Equal("Program will restart in 10 seconds", frm.lblmsg.Text)
        Dim until As Date = Now.AddSeconds(5)
        Do While frm.ProgressBar1.Value < 12 AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        ' Disposing the timer before the check means no later tick can change the label.
        StopCountdown(frm)
        Assert.Equal("Program will restart in 9 seconds", frm.lblmsg.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub AboutBoxShowsTitleAndVersion()
        Dim frm As frmAboutBox = Ui.Open(Of frmAboutBox)()
        ' The expected version is read from the assembly that defines the form, so the test
        ' follows whatever version the build stamps.
        Dim app As AssemblyName = GetType(frmAboutBox).Assembly.GetName()
        Assert.Equal("About App", frm.Text)
        Assert.Equal("Version " & app.Version.ToString(), frm.LabelVersion.Text)
        ' OK closes the box, which leaves it disposed.
        frm.OKButton.PerformClick()
        Assert.True(frm.IsDisposed)
    End Sub

End Class
