Imports System.Configuration

''' <summary>
''' The start: the connection setting, the licence check, then the main window.
''' </summary>
Module mdlStartUp
    Public gConnectionString As String

    <STAThread()> Public Sub Main()
        Application.EnableVisualStyles()

        ' The backed-up settings win when their database answers; otherwise this folder's settings
        ' are read and backed up for the next start.
        If Not clsGeneralMethods.RestoreConfig(Application.ProductName) Then
            gConnectionString = ConfigurationManager.AppSettings("ConnectionString")
            clsGeneralMethods.BackUpConfig(Application.ProductName)
        End If

        Dim objLicensing As New clsLicensing
        Dim intDays As Integer
        ' The licence rows in the database decide; IsRegistered reads the Debug setting, which stays unset.
        gRegister = objLicensing.CheckIfRegistered(intDays)

        If gRegister <> clsLicensing.Register.Registered And gRegister <> clsLicensing.Register.Trial Then
            ' A request already stored shows its company details instead of the trial button.
            gLicRequested = clsDatabaseFunctions.LicenseGetDataset("", "").Tables(0).Rows.Count > 0
            Application.Run(New frmLicensing)
            Select Case gRegister
                Case clsLicensing.Register.Requested, clsLicensing.Register.Trial, clsLicensing.Register.Registered
                    Application.Run(New frmRestartScreen)
            End Select
            Exit Sub
        End If

        gScreenX = Screen.PrimaryScreen.WorkingArea.Width
        gScreenY = Screen.PrimaryScreen.WorkingArea.Height
        Application.Run(New frmMain)
    End Sub

End Module
