' Builds the database once for every test in the "app" collection: xUnit creates one
' DatabaseFixture through AppCollection before the first such test and disposes it after the last.
' The constructor finds the folder holding database/schema.sql, reserves a loopback port, starts
' SqlServer.exe under mono with that port, a database file in the work folder and the schema path,
' and blocks until the process prints a line starting with "listening". Only then are the
' appSettings ConnectionString and mdlStartUp.gConnectionString pointed at it, so no test connects
' before the server accepts connections.
Imports System.Configuration
Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection

''' <summary>
''' Starts the SQL Server stand-in on a free port with a fresh database built from database/schema.sql,
''' and points the program's connection setting at it.
''' </summary>
Public Class DatabaseFixture
    Implements IDisposable

    Private ReadOnly server As Process
    Public ReadOnly Root As String
    Public ReadOnly WorkFolder As String
    Public ReadOnly Connection As String

    Public Sub New()
        Root = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(Root, "database", "schema.sql"))
            ' BaseDirectory ends with "/"; without the trim GetDirectoryName would only drop that
            ' separator and return the same folder, so the loop would never climb.
            Root = Path.GetDirectoryName(Root.TrimEnd("/"c))
        Loop
        ' The process id keeps this run's work folder apart from any other run on the machine.
        WorkFolder = Path.Combine(Path.GetTempPath(), "app-tests-" & Process.GetCurrentProcess().Id)
        Directory.CreateDirectory(WorkFolder)
        ' The program backs its settings up under LocalApplicationData: keep that inside this run.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", WorkFolder)

        ' Port 0 lets the system choose a free port; the listener is stopped so the server can
        ' bind the same number.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()

        Dim exe As String = Path.Combine(Root, "stubs", "SqlServer", "bin", "Debug", "net48", "SqlServer.exe")
        Dim info As New ProcessStartInfo("mono", String.Format("""{0}"" {1} ""{2}"" ""{3}""", exe, port,
            Path.Combine(WorkFolder, "steel.db"), Path.Combine(Root, "database", "schema.sql")))
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        server = Process.Start(info)
        Do
            Dim line As String = server.StandardOutput.ReadLine()
            ' End of output means the server exited before it was ready, so the run fails here
            ' instead of at the first query.
            If line Is Nothing Then Throw New InvalidOperationException("the SQL Server stand-in did not start")
            If line.StartsWith("listening") Then Exit Do
        Loop

        Connection = "Data Source=127.0.0.1," & port & ";Initial Catalog=SteelManufacturingSystem;User ID=sa;Password=stand-in"
        SetAppSetting("ConnectionString", Connection)
        mdlStartUp.gConnectionString = Connection
        gScreenX = Screen.PrimaryScreen.WorkingArea.Width : gScreenY = Screen.PrimaryScreen.WorkingArea.Height ' as the start-up sets them
    End Sub

    ''' <summary>Sets an appSettings value for this process: Mono rebuilds AppSettings from its loaded configuration.</summary>
    Public Shared Sub SetAppSetting(ByVal key As String, ByVal value As String)
        Dim flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Static Or BindingFlags.Instance
        ' Reaches the non-public configSystem field and its Configuration property by reflection,
        ' and changes that loaded configuration in memory only; no config file is written.
        Dim system As Object = GetType(ConfigurationManager).GetField("configSystem", flags).GetValue(Nothing)
        Dim loaded As Configuration = CType(system.GetType().GetProperty("Configuration", flags).GetValue(system, Nothing), Configuration)
        loaded.AppSettings.Settings.Remove(key)
        loaded.AppSettings.Settings.Add(key, value)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not server.HasExited Then server.Kill()
    End Sub

End Class

<CollectionDefinition("app")>
Public Class AppCollection
    Implements ICollectionFixture(Of DatabaseFixture)
End Class
