' Runs the app's import and send paths against a throwaway database server that MYOBFixture
' launches with the myob.sh bash script. The fixture climbs up from the test binaries to find the
' script and picks a free loopback port. It starts the server there with a per-process data folder
' and stores the ODBC driver string in the MYOBDriver app setting, so the app connects to it. Its
' Execute and Query methods let tests seed and read that server directly. Each test seeds rows
' with Execute, drives the app's windows to run an import or a send, then checks the app's tables
' through clsDatabaseFunctions or the server's tables through Query. xUnit builds one fixture for
' the test class and disposes it afterwards, which stops the server and deletes the data folder.
Imports System.Data.Odbc
Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Starts the MYOB stand-in (stubs/MYOB/myob.sh) on a free port with a fresh database and points the
''' MYOBDriver setting at it.
''' </summary>
Public Class MYOBFixture
    Implements IDisposable

    Private ReadOnly script As String
    ''' <summary>
    ''' The folder is named by process id, so test runs in separate processes use separate data
    ''' folders. The same path goes to every myob.sh call and is deleted in Dispose.
    ''' </summary>
    Private ReadOnly data As String = Path.Combine(Path.GetTempPath(), "myob-tests-" & Process.GetCurrentProcess().Id)
    Private ReadOnly connection As String

    Public Sub New()
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(root, "stubs", "MYOB", "myob.sh"))
            root = Path.GetDirectoryName(root.TrimEnd("/"c))
        Loop
        script = Path.Combine(root, "stubs", "MYOB", "myob.sh")
        ' Binding to port 0 lets the operating system pick a free port. The listener is stopped
        ' straight after reading the port so the server can bind to it.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        ' Run passes the port after the data folder, so the script receives start, the data
        ' folder, then the port.
        Run("start " & port)
        ' The app setting holds only the driver, host and port. The fixture's own connection
        ' string adds the user, password and database name that Execute and Query need.
        Dim driver As String = "Driver={PostgreSQL Unicode};Server=127.0.0.1;Port=" & port
        DatabaseFixture.SetAppSetting("MYOBDriver", driver)
        connection = driver & ";UID=myob;PWD=myob;DATABASE=myob"
    End Sub

    Private Sub Run(ByVal command As String)
        Dim words() As String = command.Split(" "c)
        ' The first word of command is the script action and the optional second word goes after
        ' the quoted data folder. "start 5433" becomes bash "<script>" start "<data>" 5433, and
        ' "stop" ends with an empty last argument.
        Dim info As New ProcessStartInfo("bash", String.Format("""{0}"" {1} ""{2}"" {3}", script, words(0), data, If(words.Length > 1, words(1), "")))
        info.UseShellExecute = False
        Dim p As Process = Process.Start(info)
        ' WaitForExit blocks until the script returns, so the constructor finishes only after
        ' start has run and Dispose deletes the folder only after stop has run.
        p.WaitForExit()
        ' A nonzero exit code makes fixture setup or disposal throw, with the failing command in
        ' the message.
        If p.ExitCode <> 0 Then Throw New InvalidOperationException("myob.sh " & command & " failed")
    End Sub

    ''' <summary>Runs SQL in the MYOB company file, as a user of MYOB enters cards.</summary>
    Public Sub Execute(ByVal sql As String)
        ' Each call opens and closes its own connection. Tests pass several statements joined by
        ' ';' in one string, and they are sent as one command.
        Using cn As New OdbcConnection(connection)
            cn.Open()
            Call New OdbcCommand(sql, cn).ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Reads a MYOB table, as a user of MYOB looks at imported purchases.</summary>
    Public Function Query(ByVal sql As String) As DataTable
        Dim table As New DataTable
        Using cn As New OdbcConnection(connection)
            ' Fill opens and closes the connection itself, so no Open call is needed here.
            Call New OdbcDataAdapter(sql, cn).Fill(table)
        End Using
        Return table
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Run("stop")
        ' The recursive delete runs only after stop has exited with code 0. A failed stop throws
        ' from Run and leaves the folder in place.
        Directory.Delete(data, True)
    End Sub

End Class

''' <summary>
''' MYOB imports (from frmCompanyView's "Data Import" items, from frmMYOBTest, parts from frmMain) against the stand-in.
''' </summary>
<Collection("app")>
Public Class MYOBTests
    Implements IClassFixture(Of MYOBFixture)

    Private ReadOnly myob As MYOBFixture

    ''' <summary>
    ''' The constructor runs before every test, so DefaultPicturePath points at cross.jpg beside the
    ''' test binaries for each import.
    ''' </summary>
    Public Sub New(ByVal myob As MYOBFixture)
        Me.myob = myob
        DatabaseFixture.SetAppSetting("DefaultPicturePath", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "cross.jpg"))
    End Sub

    ''' <summary>Opens the main window's item and clicks the opened form's explorer item.</summary>
    Private Shared Sub Import(ByVal mainItem As String, ByVal item As String)
        ' Clicks mainItem in frmMain's explorer bar, then the second lambda clicks item in the
        ' form that was opened. frmCompanyView's items are in UltraExplorerBar2 and other forms'
        ' items in UltraExplorerBar1, so the bar name is picked by type. Find searches nested
        ' controls, and (0) takes the first match.
        Dim main As frmMain = Ui.Open(Of frmMain)()
        Ui.Answer(Sub() Ui.ClickItem(main.UltraExplorerBar1, mainItem),
                  Sub(frm) Ui.ClickItem(frm.Controls.Find("UltraExplorerBar" & If(TypeOf frm Is frmCompanyView, "2", "1"), True)(0), item))
        main.Close()
    End Sub

    Private Shared Function Company(ByVal name As String) As DataTable
        ' The name is spliced into the SQL and matched exactly. Tests read columns by position: 0
        ' is the code, 1 the ABN and 2 CompanyTypeID.
        Return clsDatabaseFunctions.SQLExecuteDataset("SELECT CompanyCode, CompanyABN, CompanyTypeID FROM xCompanies WHERE CompanyName = '" & name & "'").Tables(0)
    End Function

    <Fact>
    Public Sub CustomersImportAddsThenUpdatesTheCompany()
        ' Card 101 has code C001 and ABN '11 111'. Its Address row at Location 1 is keyed by the
        ' same CardRecordID.
        myob.Execute("INSERT INTO Customers VALUES (101, 'C001', 'Harbour Piping', '11 111', 'N', 'from MYOB');" &
                     "INSERT INTO Address (CardRecordID, Location, WWW, Email) VALUES (101, 1, 'harbour.example', 'a@harbour.example')")
        Import("Customers", "Customers")
        Dim rows As DataTable = Company("Harbour Piping")
        Assert.Equal("C001", Assert.Single(rows.Rows)(0))
        ' Customers are expected with CompanyTypeID 2. The supplier test expects 4, and the
        ' employer company in the employee tests is inserted with 3.
        Assert.Equal(2, CInt(rows.Rows(0)(2)))

        ' After the ABN changes, the second import must update the same company. Assert.Single
        ' fails if a second row was added.
        myob.Execute("UPDATE Customers SET ABN = '22 222' WHERE CardRecordID = 101")
        Import("Customers", "Customers")
        Assert.Equal("22 222", Assert.Single(Company("Harbour Piping").Rows)(1))
    End Sub

    <Fact>
    Public Sub SuppliersImportAddsTheCompany()
        myob.Execute("INSERT INTO Suppliers VALUES (201, 'S001', 'Pipe Supply Co', '33 333', 'N', '');" &
                     "INSERT INTO Address (CardRecordID, Location) VALUES (201, 1)")
        Import("Suppliers", "Suppliers")
        Assert.Equal(4, CInt(Assert.Single(Company("Pipe Supply Co").Rows)(2)))
    End Sub

    <Fact>
    Public Sub EmployeesImportFromCompanyViewAndMYOBTest()
        ' A type 3 company is inserted first. Row 0, column 0 of the 'Employee' company dataset is
        ' the id that imported employees are expected to hang under.
        clsDatabaseFunctions.CompanyInsert("STAFF", "Our Staff", "", True, "", 3, "", "")
        Dim staff As String = CStr(clsDatabaseFunctions.CompanyGetDataset("", "", "Employee", True, True).Tables(0).Rows(0)(0))
        myob.Execute("INSERT INTO Employees VALUES (301, 'E301', 'Wendy', 'Welder', '', 'N', 'Y', 'F');" &
                     "INSERT INTO Address (CardRecordID, Location, Phone1) VALUES (301, 1, '555 0301')")
        Import("Employees", "Employees")
        Dim sql As String = "SELECT c.ContactCode, c.ContactPhone1, c.SalutationID, c.CompanyID FROM xContacts c WHERE c.ContactLastName = '{0}'"
        Dim row As DataRow = Assert.Single(clsDatabaseFunctions.SQLExecuteDataset(String.Format(sql, "Welder")).Tables(0).Rows)
        ' Expected values in query order: code E301, the phone from its Address row, SalutationID
        ' 4 and the employer's id. All are compared as strings.
        Assert.Equal({"E301", "555 0301", "4", staff}, row.ItemArray.Select(Function(v) CStr(v)).ToArray())

        ' Card 302 has code '*NONE' and no phone, and both are expected as empty strings. Its last
        ' field is 'M' where card 301 has 'F', and its SalutationID is expected to be 1. This
        ' import runs from the MYOB Test form's Import Employees item rather than the company
        ' view.
        myob.Execute("INSERT INTO Employees VALUES (302, '*NONE', 'Fred', 'Fitter', '', 'N', 'Y', 'M');" &
                     "INSERT INTO Address (CardRecordID, Location) VALUES (302, 1)")
        Import("MYOB Test", "Import Employees")
        row = Assert.Single(clsDatabaseFunctions.SQLExecuteDataset(String.Format(sql, "Fitter")).Tables(0).Rows)
        Assert.Equal({"", "", "1", staff}, row.ItemArray.Select(Function(v) CStr(v)).ToArray())
    End Sub

    <Fact>
    Public Sub PartsImportFromTheMainWindowIsFoundByThePartsSearch()
        ' The two parts' CustomField3 values are 'Cat 401;5' and 'Cat 401', and both are expected
        ' to show category 'Cat 401' after the import.
        myob.Execute("INSERT INTO Items (ItemID, ItemNumber, ItemName, ItemDescription, CustomField3) VALUES " &
                     "(401, 'P-401', 'Flange 401', 'Flange', 'Cat 401;5'), (402, 'P-402', 'Gasket 402', 'Gasket', 'Cat 401')")
        Dim main As frmMain = Ui.Open(Of frmMain)()
        ' Import Parts is clicked on frmMain's own bar, and the second lambda checks the
        ' completion message.
        Ui.Answer(Sub() Ui.ClickItem(main.UltraExplorerBar1, "Import Parts"), Sub(box) Assert.Equal("Data Import Complete...", Ui.MessageText(box)))
        main.Close()
        Dim ps As frmPartsSelect = Ui.Open(Of frmPartsSelect)()
        ' P-40 is a prefix of both part numbers, and the search is expected to list P-401 then
        ' P-402.
        ps.txtNumber.Text = "P-40"
        ps.btnSearch.PerformClick()
        Assert.Equal({"P-401 Flange Cat 401", "P-402 Gasket Cat 401"},
                     ps.dg.Rows.Select(Function(r) String.Join(" ", r.Cells("PartNumber").Value, r.Cells("PartDescription").Value, r.Cells("PartCategoryDescription").Value)))
        ps.Close()
    End Sub

    <Fact>
    Public Sub EmployeeOpenedThenImportedAgainStillOpens()
        clsDatabaseFunctions.CompanyInsert("CREW", "Our Crew", "", True, "", 3, "", "")
        ' The id is kept as Object and compared with Equals to the grid's cell value, so it must
        ' match that value's type as well as its number.
        Dim staff As Object = clsDatabaseFunctions.CompanyGetDataset("", "", "Employee", True, True).Tables(0).Rows(0)(0)
        myob.Execute("INSERT INTO Employees VALUES (303, 'E303', 'Gail', 'Grinder', '', 'N', 'Y', 'F');" &
                     "INSERT INTO Address (CardRecordID, Location) VALUES (303, 1)")
        Dim message As String = Nothing
        Dim main As frmMain = Ui.Open(Of frmMain)()
        Ui.Answer(Sub() Ui.ClickItem(main.UltraExplorerBar1, "Employees"),
            Sub(frm)
                Dim view As frmCompanyView = CType(frm, frmCompanyView)
                ' Each pass clicks Employees in the company view's bar, which runs the import
                ' again. It then selects the employer row, raises dg_Click to load its employees,
                ' and double-clicks Grinder's row. The second pass opens the employee after a
                ' repeated import.
                For pass As Integer = 1 To 2
                    Ui.ClickItem(view.UltraExplorerBar2, "Employees")
                    view.dg.ActiveRow = view.dg.Rows.First(Function(r) r.Cells(0).Value.Equals(staff))
                    Ui.Invoke(view, "dg_Click", view.dg, EventArgs.Empty)
                    view.dgEmployee.ActiveRow = view.dgEmployee.Rows.First(Function(r) CStr(r.Cells(2).Value) = "Grinder")
                    ' Any window other than frmContactEdit that the double-click opens has its
                    ' text stored in message. The Assert.Null below therefore requires the contact
                    ' editor on both passes.
                    Ui.Answer(Sub() Ui.Invoke(view, "dgEmployee_DoubleClick", view.dgEmployee, EventArgs.Empty),
                              Sub(edit) If TypeOf edit IsNot frmContactEdit Then message = Ui.MessageText(edit))
                Next
            End Sub)
        main.Close()
        Assert.Null(message)
    End Sub

    <Fact>
    Public Sub OrderIsSentToMYOBForTheTickedSupplier()
        ' NewOrder adds a supplier company named 'M-153S Steel', and that name is read back below
        ' as CoLastName in the purchase import table.
        OrderTests.NewOrder("M-153S", "orders@m153.example")
        Dim frm As frmOrderEdit = Ui.Open(Of frmOrderEdit)()
        ' Only the cell value is set; no CellChange handler is raised.
        frm.dgSuppliers.Rows(0).Cells("CheckBoxColumn").Value = True
        Ui.ClickItem(frm.UltraExplorerBar1, "Send To")
        Assert.Equal("Sending to MYOB Complete...", frm.lblMsg.Text)
        frm.Close()
        ' One purchase line is expected. ItemNumber holds the part description 'Pipe M-153S',
        ' Quantity holds the 5 that NewOrder ordered, and PurchaseStatus holds 'O'. Quantity is
        ' read with CDbl so any numeric column type compares.
        Dim row As DataRow = Assert.Single(myob.Query("SELECT ItemNumber, Quantity, PurchaseStatus FROM Import_Item_Purchases WHERE CoLastName = 'M-153S Steel'").Rows)
        Assert.Equal("Pipe M-153S", row(0))
        Assert.Equal(5, CDbl(row(1)))
        Assert.Equal("O", row(2))
    End Sub

End Class
