Imports System.Configuration
Imports ValtatiaGeneric

''' <summary>
''' Keeps license state in two stores: appSettings entries in the exe config, whose keys and values
''' are DES-encrypted text (RequestKey, IsRegistered), and a license table reached through
''' clsDatabaseFunctions and the xLicenses adapter (CheckActivationKey, CheckIfRegistered,
''' CheckNumberOfPCs). Every method builds its own clsSecurity and looks entries up by their
''' encrypted name, so lookups only match if DESEncryptString gives the same output for the same
''' input each time.
''' </summary>
Public Class clsLicensing
    ''' <summary>
    ''' Encrypted form of a fixed label, computed once in the constructor.
    ''' </summary>
    Private strLicensingCode As String
    Private strPCInstalled As String
    Private strPCLisence As String

    ''' <summary>
    ''' Outcome codes of the registration checks below; callers branch on the value returned.
    ''' </summary>
    Public Enum Register
        Trial
        Registered
        NotRegistered
        Expired
        Requested
        ExceedLimit
        Modified
        IncorrectKey
    End Enum

    ''' <summary>
    ''' Delivery channel passed to RequestLicense, with explicit numeric values.
    ''' </summary>
    Public Enum Method
        Internet = 0
        Fax = 1
        Email = 2
    End Enum

    Public Sub New()
        Dim clsSec As New clsSecurity

        strLicensingCode = clsSec.DESEncryptString("Licensing Code")
        strPCInstalled = clsSec.DESEncryptString("PC Installed")
        strPCLisence = clsSec.DESEncryptString("PC Lisence")
    End Sub
    ''' <summary>
    ''' Writes an encrypted expiry date and the encrypted MAC list of this machine into the exe
    ''' config, for IsRegistered to read back later.
    ''' </summary>
    Public Sub RequestKey(ByVal IsTrial As Boolean)
        Dim arrMac() As String, strMACAddresses As String, i As Integer
        Dim clsSec As New clsSecurity
        Dim strCompName As String
        Dim sReg As String = clsSec.DESEncryptString("Registration")
        strCompName = clsSec.DESEncryptString("Valtatia")
        ' Read before the write below, so this holds the previous Registration value, or
        ' String.Empty if none exists.
        Dim sMACAddresses As String = CheckValidKey(sReg)
        Dim sMachine As String = clsSec.DESEncryptString("MACAddress")

        If IsTrial Then
            ' The update flag removes any old entry first, so the new date replaces it;
            ' IsRegistered decrypts this text and converts it back to a date.
            WriteToConfig(sReg, clsSec.DESEncryptString(Format(DateTime.Now.AddDays(30), "dd/MM/yyyy")), True)
        Else
            WriteToConfig(sReg, clsSec.DESEncryptString(Format(DateTime.Now.AddYears(30), "dd/MM/yyyy")), True)
        End If

        ' GetMacAddresses joins addresses with "?"; each one is encrypted on its own and rejoined
        ' with "::", so "A?B" is stored as enc(A)::enc(B), which IsRegistered splits and decrypts
        ' piece by piece.
        If GetMacAddresses(strMACAddresses) Then
            arrMac = Split(strMACAddresses, "?")
            sMACAddresses = ""
            For i = 0 To arrMac.Length - 1
                If String.IsNullOrEmpty(sMACAddresses) Then
                    sMACAddresses = clsSec.DESEncryptString(arrMac(i))
                Else
                    sMACAddresses &= "::" & clsSec.DESEncryptString(arrMac(i))
                End If
            Next
        End If
        strMACAddresses = sMACAddresses
        WriteToConfig(sMachine, strMACAddresses, False)

        If InStr(sMACAddresses, strCompName) > 0 Then
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Config-based check: compares the stored expiry with today, then requires at least one live
    ''' MAC address to appear in the stored list; intRemainDays is only set on the Trial result.
    ''' </summary>
    Public Function IsRegistered(ByRef intRemainDays As Integer) As Register
        Dim strCompName As String
        Dim strMACAddress As String
        Dim clsSec As New clsSecurity
        Dim dateExpireDate As DateTime
        Dim intDays As Integer
        Dim sReg As String
        Dim sMACAddresses As String

        ' The Debug appSetting set to true skips every check below.
        If CBool(ConfigurationManager.AppSettings("Debug")) Then
            Return Register.Registered
        End If

        sReg = clsSec.DESEncryptString("Registration")
        strCompName = clsSec.DESEncryptString("Valtatia")
        sMACAddresses = CheckValidKey(sReg)
        strMACAddress = clsSec.DESEncryptString("MACAddress")

        'Check Company name in Registration Key
        If InStr(sMACAddresses, strCompName) > 0 Then
            Return Register.NotRegistered
        End If
        Try
            '1/ Check if expired date passed or etc...
            dateExpireDate = clsSec.DESDecryptString(sMACAddresses)
            ' DateDiff with Day counts day boundaries from now to the expiry, for example an
            ' expiry ten days ahead gives 10 and so Trial with 10 remaining days, while 45 days
            ' ahead gives Registered.
            intDays = DateDiff(DateInterval.Day, Now, dateExpireDate)

            '3.1 Check for Days remain
            If intDays > 0 Then
                '2/ Check if key replaced or modified (adding computers)
                sMACAddresses = CheckValidKey(strMACAddress)
                Dim arrMac() As String, i As Integer

                arrMac = Split(sMACAddresses, "::")
                sMACAddresses = ""
                For i = 0 To arrMac.Length - 1
                    If String.IsNullOrEmpty(sMACAddresses) Then
                        sMACAddresses = clsSec.DESDecryptString(arrMac(i))
                    Else
                        sMACAddresses &= "?" & clsSec.DESDecryptString(arrMac(i))
                    End If
                Next

                ' With IsFile True a match means any current adapter address occurs as a substring
                ' of the stored list.
                If CheckMacAddresses(sMACAddresses, True) Then
                    If intDays < 30 Then
                        intRemainDays = intDays
                        Return Register.Trial
                    Else
                        Return Register.Registered
                    End If
                Else
                    Return Register.Modified
                End If
            Else
                Return Register.Expired
            End If
        Catch ex As Exception
            Return Register.Modified
        End Try

    End Function

    ''' <summary>
    ''' Writes every appSettings key and value pair to the console, one line each.
    ''' </summary>
    Public Function ShowConfig() As DateTime
        For Each key As Object In ConfigurationManager.AppSettings
            Dim resultValue As String = ConfigurationManager.AppSettings(key)

            Console.WriteLine("Key: {0}, Value: {1}", key, resultValue)
        Next

    End Function

    ''' <summary>
    ''' Linear scan of the appSettings keys for an exact match; returns the value, or String.Empty
    ''' when the search key is null or empty or no key matches, so a missing key and an empty value
    ''' look alike to callers.
    ''' </summary>
    Public Function CheckValidKey(ByVal SearchKey As String) As String
        Dim bolFind As Boolean = False
        Dim Value As String
        If Not String.IsNullOrEmpty(SearchKey) Then
            For Each Key As Object In ConfigurationManager.AppSettings
                If Key = SearchKey Then
                    Value = ConfigurationManager.AppSettings(Key)
                    bolFind = True
                    Exit For
                End If
            Next
        End If
        If bolFind Then
            Return Value
        Else
            Return String.Empty
        End If

    End Function

    ''' <summary>
    ''' Opens the exe config for writing; IsUpdate removes the key first so the following Add
    ''' replaces it instead of joining the new value to the old one.
    ''' </summary>
    Public Sub WriteToConfig(ByVal key As String, ByVal value As String, ByVal IsUpdate As Boolean)
        Dim config As System.Configuration.Configuration = _
            ConfigurationManager.OpenExeConfiguration _
            (ConfigurationUserLevel.None)

        If IsUpdate Then
            config.AppSettings.Settings.Remove(key)
        End If

        config.AppSettings.Settings.Add(key, value)
        ' Saving only modified sections writes the change to disk, and the refresh that follows
        ' drops the cached appSettings so the next ConfigurationManager.AppSettings read (as in
        ' CheckValidKey) sees the new value.
        config.Save(ConfigurationSaveMode.Modified)
        ConfigurationManager.RefreshSection("appSettings")
    End Sub
    ''' <summary>
    ''' Skips three lines and decrypts the fourth, which is where CreateLicenseFile writes its
    ''' encrypted data; any read or decrypt error returns an empty string.
    ''' </summary>
    Private Function ReadKeyFile(ByVal strFile As String) As String
        Dim clsSec As New clsSecurity
        Try
            Dim str As String
            Dim line As String
            Using sr As IO.StreamReader = IO.File.OpenText(strFile)
                str = sr.ReadLine
                str = sr.ReadLine
                str = sr.ReadLine
                line = sr.ReadLine
                sr.Close()
            End Using
            Return clsSec.DESDecryptString(line)
        Catch ex As Exception
            Return ""
        End Try
    End Function
    ''' <summary>
    ''' Encrypts "0!" plus at most the first ten characters of Company plus "!3", writes it to the
    ''' activation file at the root of D: in the trial layout, and returns strFile unchanged; errors
    ''' are shown in a message box.
    ''' </summary>
    Public Function ValidateLicenseKey(ByVal strFile As String, ByVal Company As String) As String
        Dim clsSec As New clsSecurity

        Try
            Dim strKey As String

            strKey = clsSec.DESEncryptString("0!" & Mid(Company, 1, 10) & "!3")
            Debug.WriteLine("10:" & strKey.Length)
            CreateSerLicenseFile("D:\", strKey, True)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return strFile
    End Function

    ''' <summary>
    ''' Writes a header and then the first 24 characters of strKey as four tab-separated groups of
    ''' six; a 30-character key loses its last six characters, and a shorter key yields short or
    ''' empty groups, since Mid past the end returns less; all errors are swallowed.
    ''' </summary>
    Private Sub CreateSerLicenseFile(ByVal strPath As String, ByVal strKey As String, ByVal IsTrial As Boolean)
        Dim clsSec As New clsSecurity
        Try
            Dim strFileName As String
            strFileName = strPath & "Activate Key.lic"
            Using sw As IO.StreamWriter = IO.File.CreateText(strFileName)
                If IsTrial Then
                    sw.WriteLine("Activate Key - for 30 days trial")
                Else
                    sw.WriteLine("Activate Key - Activation")
                End If

                sw.WriteLine("__________________________________________________")
                sw.WriteLine("")
                sw.WriteLine("Code")
                sw.WriteLine("")
                sw.Write(vbTab)
                sw.Write(Mid(strKey, 1, 6))
                sw.Write(vbTab)
                sw.Write(Mid(strKey, 7, 6))
                sw.Write(vbTab)
                sw.Write(Mid(strKey, 13, 6))
                sw.Write(vbTab)
                sw.Write(Mid(strKey, 19, 6))
                sw.WriteLine("")
                sw.Flush()
                sw.Close()
            End Using
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Replaces "Activate Key.lic" in strPath (which must end with a separator, as names are
    ''' concatenated directly) with a file listing each "::"-separated entry of strKeys encrypted on
    ''' its own tab-indented line, for example "a::b" gives two lines.
    ''' </summary>
    Public Sub CreateSerialLicenseFile(ByVal strPath As String, ByVal strKeys As String)
        Dim clsSec As New clsSecurity
        Try
            Dim strFileName As String, arrKeys() As String, strKey As String
            Dim intKey As Integer

            strFileName = strPath & "Activate Key.lic"
            If IO.File.Exists(strFileName) Then
                ' The backup name carries a ddMMyy hhmmss stamp; if a file of that name already
                ' exists, Copy throws and the Catch leaves the old file in place with nothing new
                ' written.
                IO.File.Copy(strFileName, strPath & "Activate Key" & Format(Now, "ddMMyy hhmmss") & ".bck")
                IO.File.Delete(strFileName)
            End If
            Using sw As IO.StreamWriter = IO.File.CreateText(strFileName)
                sw.WriteLine("Activate Key - Activation")
                sw.WriteLine("__________________________________________________")
                sw.WriteLine("")
                sw.WriteLine("Codes")
                sw.WriteLine("")

                arrKeys = Split(strKeys, "::")
                For intKey = 0 To arrKeys.Length - 1
                    sw.Write(vbTab)
                    strKey = clsSec.DESEncryptString(arrKeys(intKey))
                    sw.WriteLine(strKey)
                Next

                sw.WriteLine("")
                sw.Flush()
                sw.Close()
            End Using
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' With IsFile True, succeeds when any live MAC address occurs inside strMACAddresses;
    ''' otherwise succeeds when the license table holds a row for any live address in encrypted
    ''' form. Returns False if the addresses cannot be read or any call throws.
    ''' </summary>
    Private Function CheckMacAddresses(ByVal strMACAddresses As String, ByVal IsFile As Boolean) As Boolean
        Dim arrMac() As String, i As Integer
        Dim clsSec As New clsSecurity
        Dim ds As DataSet
        Dim strMacAddFromDB As String = ""

        CheckMacAddresses = False
        Try
            If GetMacAddresses(strMacAddFromDB) Then
                arrMac = Split(strMacAddFromDB, "?")
                For i = 0 To arrMac.Length - 1
                    If IsFile Then
                        If InStr(strMACAddresses, arrMac(i)) > 0 Then
                            CheckMacAddresses = True
                            Exit For
                        End If
                    Else
                        ds = clsDatabaseFunctions.LicenseGetDataset("", clsSec.DESEncryptString(arrMac(i)))
                        If ds.Tables(0).Rows.Count > 0 Then
                            CheckMacAddresses = True
                            Exit For
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Table-based check: reads every license row, decrypting column 0 as a name and column 1 as
    ''' its value, and derives the state from the IsTrial and ExpireDate rows, where a later row of
    ''' the same name overrides an earlier one.
    ''' </summary>
    Public Function CheckIfRegistered(Optional ByRef intDaysRemain As Integer = 0) As Register
        Dim clsSec As New clsSecurity
        Dim dsLicensing As New xLicensesDataSet
        Dim adpLicensing As New xLicensesDataAdapter

        adpLicensing.Fill(dsLicensing)

        ' An empty table means no activation key has been applied yet.
        If dsLicensing.Tables(0).Rows.Count < 1 Then
            Return Register.NotRegistered
        End If

        Dim strCol1 As String, strCol2 As String, boolTrial As Boolean
        Dim intDays As Integer

        For index As Integer = 0 To dsLicensing.Tables(0).Rows.Count - 1
            strCol1 = clsSec.DESDecryptString(dsLicensing.Tables(0).Rows(index).Item(0))
            strCol2 = clsSec.DESDecryptString(dsLicensing.Tables(0).Rows(index).Item(1))

            Select Case strCol1
                Case "Company"

                ' Returns at once, before any later rows are read.
                Case "Request 30 days"
                    Return Register.Requested
                Case "IsTrial"
                    ' CheckActivationKey stores "1" or "0" here, which CBool turns into True or
                    ' False.
                    If CBool(strCol2) Then
                        boolTrial = True
                    Else
                        boolTrial = False
                    End If
                Case "ExpireDate"
                    intDays = DateDiff(DateInterval.Day, Now, CDate(strCol2))
            End Select
        Next
        ' With no ExpireDate row intDays stays 0, so either branch reports Expired; intDaysRemain
        ' is only written when days remain.
        If boolTrial Then
            If intDays > 0 Then
                intDaysRemain = intDays
                Return Register.Trial
            Else
                Return Register.Expired
            End If
        Else
            If intDays > 0 Then
                intDaysRemain = intDays
                ' A paid license also needs this machine's address in the table, else it reports
                ' ExceedLimit.
                If CheckMacAddresses("", False) Then
                    Return Register.Registered
                Else
                    Return Register.ExceedLimit
                End If
            Else
                Return Register.Expired
            End If
        End If

    End Function

    ''' <summary>
    ''' Reads the licensed PC count and probes the table for numbered "MAC" rows; while slots
    ''' remain, it stores this machine's encrypted addresses under the next free number and reports
    ''' Registered, otherwise ExceedLimit.
    ''' </summary>
    Public Function CheckNumberOfPCs() As Register
        Dim clsSec As New clsSecurity
        Dim ds As DataSet
        Dim ds2 As DataSet
        Dim intNumberOfPCs As Integer, intNumOfPCsTemp As Integer
        Dim strSearchKey As String
        Dim i As Integer

        Dim strMacAddresses As String = "", strMacAddressesFromDB As String = ""
        strSearchKey = clsSec.DESEncryptString("NumberOfPCs")
        ds = clsDatabaseFunctions.LicenseGetDataset(strSearchKey, "")
        ' Exactly one NumberOfPCs row is required; none or duplicates give ExceedLimit.
        If ds.Tables(0).Rows.Count = 1 Then
            Try
                intNumberOfPCs = CInt(clsSec.DESDecryptString(ds.Tables(0).Rows(0).Item(1)))
                intNumOfPCsTemp = intNumberOfPCs
                ' The upper bound is the row count of the NumberOfPCs query, which is 1 at this
                ' point, so only the "MAC1" row is probed.
                For i = 1 To ds.Tables(0).Rows.Count
                    strSearchKey = clsSec.DESEncryptString("MAC" & i)
                    ds2 = clsDatabaseFunctions.LicenseGetDataset(strSearchKey, "")
                    If ds2.Tables(0).Rows.Count = 1 Then
                        intNumOfPCsTemp -= 1
                        If intNumOfPCsTemp = 0 Then
                            CheckNumberOfPCs = Register.ExceedLimit
                            Exit For
                        End If
                    End If
                Next
                If intNumOfPCsTemp > 0 Then
                    CheckNumberOfPCs = Register.Registered
                    ' Arithmetic binds tighter than &, so with 3 licensed PCs and MAC1 present,
                    ' temp is 2 and the key built is "MAC2".
                    strSearchKey = clsSec.DESEncryptString("MAC" & intNumberOfPCs - intNumOfPCsTemp + 1)
                    If GetMacAddresses(strMacAddressesFromDB) Then
                        Dim arrMac() As String
                        arrMac = Split(strMacAddressesFromDB, "?")
                        For i = 0 To arrMac.Length - 1
                            If String.IsNullOrEmpty(strMacAddresses) Then
                                strMacAddresses = clsSec.DESEncryptString(arrMac(i))
                            Else
                                ' Encrypted addresses are concatenated with no separator between
                                ' them.
                                strMacAddresses &= clsSec.DESEncryptString(arrMac(i))
                            End If
                        Next
                        clsDatabaseFunctions.LicenseInsert(strSearchKey, strMacAddresses)
                    End If
                End If
            Catch ex As Exception
                ' A NumberOfPCs value that fails to decrypt or convert with CInt counts as over
                ' the limit.
                Return Register.ExceedLimit
            End Try
        Else
            Return Register.ExceedLimit
        End If
    End Function

    ''' <summary>
    ''' Decrypts the key and splits it on "!": field 0 is the trial flag, field 1 the expiry date,
    ''' and for paid keys field 2 the PC count; for example fields "0", a date and "5" store IsTrial
    ''' "0", that date and NumberOfPCs "5", then return Registered.
    ''' </summary>
    Public Function CheckActivationKey(ByVal strEncKey As String) As Register
        Dim clsSec As New clsSecurity
        Dim strDecKeys As String, arrDecKeys() As String
        Dim strFullSearchKey As String

        strDecKeys = clsSec.DESDecryptString(strEncKey)
        arrDecKeys = Split(strDecKeys, "!")
        Dim strSearchKey As String
        Try
            ' CBool accepts text such as "1", "0", "True" or "False"; anything else throws and
            ' ends in the Catch.
            If CBool(arrDecKeys(0)) = True Then
                'Trial
                '2 lines need to be inserted in the database 
                '1:Trial - True
                strSearchKey = clsSec.DESEncryptString("IsTrial")
                strFullSearchKey = clsSec.DESEncryptString("1")
                clsDatabaseFunctions.LicenseInsert(strSearchKey, strFullSearchKey)
                '2:Expire date
                strSearchKey = clsSec.DESEncryptString("ExpireDate")
                ' The date is normalized to dd/MM/yyyy before encrypting, which is the text
                ' CheckIfRegistered later passes to CDate.
                strFullSearchKey = clsSec.DESEncryptString(Format(CDate(arrDecKeys(1)), "dd/MM/yyyy"))
                clsDatabaseFunctions.LicenseInsert(strSearchKey, strFullSearchKey)
                Return Register.Trial
            Else
                'Registered
                '3 lines need to be inserted in the database 
                '1:Trial - False
                strSearchKey = clsSec.DESEncryptString("IsTrial")
                strFullSearchKey = clsSec.DESEncryptString("0")
                clsDatabaseFunctions.LicenseInsert(strSearchKey, strFullSearchKey)
                '2:Expire date
                strSearchKey = clsSec.DESEncryptString("ExpireDate")
                strFullSearchKey = clsSec.DESEncryptString(Format(CDate(arrDecKeys(1)), "dd/MM/yyyy"))
                clsDatabaseFunctions.LicenseInsert(strSearchKey, strFullSearchKey)
                '3:Number of PCs
                strSearchKey = clsSec.DESEncryptString("NumberOfPCs")
                strFullSearchKey = clsSec.DESEncryptString(arrDecKeys(2))
                clsDatabaseFunctions.LicenseInsert(strSearchKey, strFullSearchKey)
                Return Register.Registered
            End If
        Catch ex As Exception
            ' Missing fields or an unparsable flag or date give Expired; rows inserted before the
            ' failure stay in the table.
            Return Register.Expired
        End Try

    End Function

    ''' <summary>
    ''' Queries WMI Win32_NetworkAdapter and joins the MACAddress of each adapter that has one with
    ''' "?", appending to whatever the argument already holds, so callers pass an empty string. On
    ''' failure it returns False and replaces the argument with the exception message, which
    ''' RequestLicense shows.
    ''' </summary>
    Private Function GetMacAddresses(ByRef strMACAddresses As String) As Boolean
        Dim objMC As System.Management.ManagementObject = Nothing
        Dim objMOC As System.Management.ManagementObjectCollection = Nothing
        Dim objMOS As System.Management.ManagementObjectSearcher = Nothing

        Try
            objMOS = New System.Management.ManagementObjectSearcher("Select * From Win32_NetworkAdapter")
            objMOC = objMOS.Get()

            For Each objMC In objMOC
                If Not objMC("MACAddress") Is Nothing Then
                    If String.IsNullOrEmpty(strMACAddresses) Then
                        strMACAddresses = objMC("MACAddress").ToString
                    Else
                        strMACAddresses &= "?" & objMC("MACAddress").ToString
                    End If
                End If
            Next

            GetMacAddresses = True
        Catch ex As Exception
            GetMacAddresses = False
            strMACAddresses = ex.Message
        Finally
            objMOS.Dispose()
            objMOS = Nothing

            objMC.Dispose()
            objMC = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Writes "Request Key.lic" into strPath with three header lines followed by strEncData on the
    ''' fourth line, the line ReadKeyFile decrypts; errors are swallowed.
    ''' </summary>
    Private Sub CreateLicenseFile(ByVal strPath As String, ByVal strEncData As String, ByVal IsTrial As Boolean)
        Dim clsSec As New clsSecurity
        Try
            Dim strFileName As String
            strFileName = strPath & "Request Key.lic"
            Using sw As IO.StreamWriter = IO.File.CreateText(strFileName)
                If IsTrial Then
                    sw.WriteLine("Request License 30 days trial")
                Else
                    sw.WriteLine("Request License - Activation")
                End If

                sw.WriteLine("__________________________________________________")
                sw.WriteLine("")

                sw.WriteLine(strEncData)

                sw.Flush()
                sw.Close()
            End Using
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds company!computer name!"?"-joined MAC list, prefixes "1!" for a trial or "0!"
    ''' otherwise, and encrypts it; only the trial path writes the request file, at the root of d:.
    ''' </summary>
    Public Function RequestLicense(ByVal md As Method, ByVal blnTrial As Boolean, ByVal strCompanyName As String) As Boolean
        Dim clsSec As New clsSecurity

        Dim strMsg As String
        Dim strEncMsg As String
        Dim strMacAddresses As String = ""
        Try
            ' If the addresses cannot be read, the message box shows the error text left in
            ' strMacAddresses and Exit Function returns the default False.
            If Not GetMacAddresses(strMacAddresses) Then
                'Terminate the application
                MsgBox(strMacAddresses)
                Exit Function
            End If
            strMsg = strCompanyName & "!" & My.Computer.Name & "!" & strMacAddresses
            If blnTrial Then
                strEncMsg = clsSec.DESEncryptString("1" & "!" & strMsg)
                CreateLicenseFile("d:\", strEncMsg, True)
                Select Case md
                    Case Method.Fax

                    Case Method.Email

                    Case Method.Internet

                End Select
            Else
                strEncMsg = clsSec.DESEncryptString("0" & "!" & strMsg)
                Select Case md
                    Case Method.Fax

                    Case Method.Email

                    Case Method.Internet

                End Select
            End If
            ' Reached once encryption and the file write complete; any exception above returns
            ' False instead.
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Shared Sub SendMail( _
    ByVal strFrom As String, _
    ByVal strTo As String, _
    ByVal strCC As String, _
    ByVal strSubject As String, _
    ByVal strBody As String, _
    ByVal strAttachments As String, _
    ByVal strSMTPServer As String _
    )
    End Sub

End Class
