' Moves data between an accounting company file, reached over ODBC, and the application's own
' database, which is reached through clsDatabaseFunctions. Connection strings are built from five
' stored configuration rows plus the MYOBDriver app setting. GetMYOBConnectionString returns the
' string for a private connection, while MYOBConnect applies it to the shared ODBCConnection
' field. MYOBExecuteDataset wraps one connect, fill and disconnect cycle on that field. The four
' Import methods use it to read active employees, customers, suppliers and items, then insert or
' update the matching local records. CreateMYOBOrder writes purchase lines in one transaction on
' its own connection, and GetADONETError turns ODBC native error numbers into readable text.
Imports System.Data.Odbc
Imports System.Configuration

Public Class clsMYOB
    ''' <summary>
    ''' Shared by MYOBConnect, MYOBDisconnect and MYOBExecuteDataset. MYOBExecuteDataset reopens it
    ''' for every query and then closes and disposes it, so no caller should assume it stays open
    ''' between queries.
    ''' </summary>
    Private ODBCConnection As New OdbcConnection

    ''' <summary>
    ''' Writes each row of the first table in dsItems as one purchase line and returns True on
    ''' success, or False with the failure text in strError. It opens its own connection from
    ''' GetMYOBConnectionString instead of using the shared field, so it does not touch
    ''' MYOBExecuteDataset's connection. Each row must have ItemNo and Quantity columns, and the
    ''' supplier, comment and memo are repeated on every line.
    ''' </summary>
    Public Function CreateMYOBOrder(ByVal CnnStr As String, ByVal strSupplier As String, ByVal strPONumber As String, ByVal dsItems As DataSet, ByVal strComment As String, ByVal strMemo As String, ByRef strError As String) As Boolean
        Dim ODBCTrans As OdbcTransaction
        Dim db As New clsDatabaseFunctions
        Dim ODBCComm As OdbcCommand
        Dim ODBCCnn As OdbcConnection
        Dim myOBCnnStr As String
        Dim myStr As String
        ' The purchase number is "SM" followed by the two-digit day, month and year of the run.
        ' All lines written in one call, and in any other call on the same day, carry the same
        ' number.
        Dim stUniquePOnum As String = "SM" + Format(Now, "ddMMyy")
        Dim strErr As String = ""
        Dim intRowCnt As Integer

        ' An empty string means reading the configuration failed, so that message is passed back
        ' and no connection is opened.
        myOBCnnStr = GetMYOBConnectionString(CnnStr, strErr)
        If myOBCnnStr = "" Then strError = strErr : Return (False)
        ODBCCnn = New OdbcConnection(myOBCnnStr)

        Try
            ' If Open throws, control goes to the Catch blocks with ODBCTrans still Nothing.
            ODBCCnn.Open()
            ODBCComm = ODBCCnn.CreateCommand
            ' All inserts share this transaction and are committed together after the loop. On
            ' most ODBC errors they are rolled back together.
            ODBCTrans = ODBCCnn.BeginTransaction  ' start a new transaction for each changeover 

            ' ''''' INSERT ITEMS INTO MYOB '''''''''''''''''''''''''''

            For intRowCnt = 0 To dsItems.Tables(0).Rows.Count - 1

                ' The ? markers are positional, so the six AddWithValue calls below must stay in
                ' placeholder order: supplier, purchase number, item, quantity, comment, memo.
                ' OdbcCommand matches parameters by position, so the "@" names have no effect.
                ' Totals are 0.00, the tax code is GST, the category is RW, the status is 'O', and
                ' the discount and balance day fields are "0", all as fixed literals.
                myStr = "INSERT INTO Import_Item_Purchases (CoLastName, PurchaseNumber, ShipVia, ItemNumber, Quantity, ExTaxTotal, IncTaxTotal, Discount, TaxCode, PaymentIsDue, PurchaseStatus, Job, Comment, Memo, Category, DiscountDays, BalanceDueDays) VALUES (?, ?, '', ?, ?, 0.00, 0.00, 0, '" & "GST" & "', 0, 'O', '', ?, ?, '" & "RW" & "', '" & "0" & "', '" & "0" & "')"
                ODBCComm.Transaction = ODBCTrans
                ODBCComm.CommandText = myStr
                ' Cleared before each row so the previous row's six values are not passed again.
                ODBCComm.Parameters.Clear()
                ODBCComm.Parameters.AddWithValue("@CoLastName", strSupplier)
                ODBCComm.Parameters.AddWithValue("@PurchaseNumber", stUniquePOnum)
                ODBCComm.Parameters.AddWithValue("@ItemNumber", dsItems.Tables(0).Rows(intRowCnt).Item("ItemNo").ToString)
                ' Quantity is passed with the column's own type, not converted to a string as the
                ' item number is.
                ODBCComm.Parameters.AddWithValue("@Quantity", dsItems.Tables(0).Rows(intRowCnt).Item("Quantity"))
                ODBCComm.Parameters.AddWithValue("@Comment", strComment)
                ODBCComm.Parameters.AddWithValue("@Memo", strMemo)
                ODBCComm.ExecuteNonQuery()
                ODBCComm.Parameters.Clear()
                ' After every insert, the same command sends END TRANSACTION to the driver with no
                ' parameters before the next row is written.
                ODBCComm.CommandText = "END TRANSACTION"
                ODBCComm.ExecuteNonQuery()
            Next

            ' Reached only when every row inserted without an exception. An empty table commits
            ' nothing and still returns True.
            ODBCTrans.Commit()
            Return (True)
        Catch ex As OdbcException
            Dim myErr As String = ex.Message
            ' For the two driver messages compared here, a missing company file and the
            ' substituted Discount Days warning, no rollback is issued. Any other ODBC error rolls
            ' back. The comparison is exact on the whole text, so any change in wording sends that
            ' message to the rollback branch.
            If myErr = "ERROR [HZ080] [MYOB ODBC]  - Company file does not exist." Then
            ElseIf myErr = "ERROR [40000] [MYOB ODBC]  - Invalid or blank Discount Days/Date; default substituted." Then
            Else
                ' ODBCTrans is still Nothing if Open or BeginTransaction threw, so this check
                ' keeps the handler from raising a second exception.
                If ODBCTrans IsNot Nothing Then ODBCTrans.Rollback()
            End If
            ' Every ODBC failure returns False with the driver message prefixed by "ODBC-",
            ' whether or not a rollback ran.
            strError = "ODBC-" & ex.Message
            Return (False)

        Catch ex As Exception
            ' Non-ODBC failures, such as a missing ItemNo column or a null dsItems, return the
            ' message prefixed by "ERROR-", and no rollback is issued in this branch.
            strError = "ERROR-" & ex.Message
            Return (False)
        Finally
            ' Runs on success and failure alike, after the return value has been chosen.
            ODBCCnn.Close()
        End Try

    End Function
    ''' <summary>
    ''' Turns an OdbcException into one description string. It picks a native error number and looks
    ''' up its text in one of three tables chosen by the number's range. It is Shared, so no
    ''' instance is needed, and it returns an empty string when the exception carries no errors.
    ''' </summary>
    Public Shared Function GetADONETError(ByVal ex As OdbcException) As String

        Dim ODBCCnn As New OdbcConnection

        Dim adoError As OdbcError
        'ADOErrors object 
        ' unspecified error code 
        Dim currErrNumber As Long = 0
        Dim desc As String = ""
        Dim ErrSelectString As String

        If ex.Errors.Count = 0 Then
            Return desc
        End If

        'Find ADO.NET System or User defined error code 
        For Each adoError In ex.Errors
            ' Only an error whose message ends with "Transaction rollback" supplies the number. If
            ' there is no such error, currErrNumber stays 0 and the Else branch below replaces
            ' desc with the first message.
            desc = adoError.Message
            If desc.EndsWith("Transaction rollback") Then
                currErrNumber = adoError.NativeError
                Exit For
            End If
        Next

        ' The range decides the table. Native 10000 to 19999 are errors stored 10000 lower: 10025
        ' gives the prefix "Error: 10025 " and looks up ImportErrorID 25. Native 1 to 9999 are
        ' warnings looked up by the same number: 450 gives "Warning: 450 " and ImportWarningID
        ' 450. Native 20000 and above are looked up unchanged in InternalODBCErrors. Zero returns
        ' the first error's message with no query.
        If ((currErrNumber >= 10000) And (currErrNumber < 20000)) Then
            desc = "Error: " + currErrNumber.ToString + " "
            currErrNumber = currErrNumber - 10000
            ErrSelectString = "Select Description from ImportErrors where ImportErrorID = " + currErrNumber.ToString
        ElseIf ((currErrNumber >= 1) And (currErrNumber < 10000)) Then
            ErrSelectString = "Select Description from ImportWarnings where ImportWarningID = " + currErrNumber.ToString
            desc = "Warning: " + currErrNumber.ToString + " "
        ElseIf (currErrNumber >= 20000) Then
            ErrSelectString = "Select Description from InternalODBCErrors where NativeErrorNumber = " + currErrNumber.ToString
            desc = currErrNumber.ToString + " "
        Else
            ' The loop exits after its first pass, so this takes the message of the first error in
            ' the collection.
            For Each adoError In ex.Errors
                desc = adoError.Message
                Exit For
            Next
            Return desc
        End If

        ' returns description corresponding to the currErrNumber 
        Dim selectWarning As New OdbcDataAdapter(ErrSelectString, ODBCCnn)


        ' The lookup fills a table named "ImportWarnings" whichever of the three source tables was
        ' queried, which is the name the loop below reads.
        Dim dtImportWarnings As New DataSet
        selectWarning.Fill(dtImportWarnings, "ImportWarnings")
        Dim row As DataRow

        For Each row In dtImportWarnings.Tables("ImportWarnings").Rows

            ' Each Description found is appended after the prefix, for example "Warning: 450 "
            ' followed by the stored text. Several rows are concatenated, and no rows leaves only
            ' the prefix.
            desc = desc & row.Item("Description")
        Next
        ' always returns a description, possibly the error itself from ADO.Net 
        Return desc

    End Function

    ''' <summary>
    ''' Builds the ODBC connection string for the company file from five configuration rows and the
    ''' MYOBDriver app setting. Any exception while reading returns an empty string and puts the
    ''' message in strErr. Callers treat the empty string as the failure signal.
    ''' </summary>
    Public Function GetMYOBConnectionString(ByVal cnnSql As String, ByRef strErr As String) As String

        Dim restnnStr As DataSet
        Dim myStr As String = ""
        Dim myCnnStr As String
        Dim strMYOBDbase As String
        Dim strMYOBExec As String
        Dim strMYOBKey As String
        Dim strMYOBPassword As String
        Dim strMYOBPUsr As String
        Dim strConStr As String

        Try

            'Build cnnString based on local machine variables - no associated database connection
            restnnStr = clsDatabaseFunctions.ConfigurationGetDataset("MYOBDatabase", "", "")
            ' Every setting follows the same pattern. The first row's ConfigurationValue is used,
            ' and a missing row gives an empty value rather than an error, so the string is still
            ' built with that key left blank.
            If restnnStr.Tables(0).Rows.Count < 1 Then
                strMYOBDbase = ""
            Else
                strMYOBDbase = restnnStr.Tables(0).Rows(0).Item("ConfigurationValue")
            End If

            ' Empties the previous lookup's rows before the variable is pointed at the next
            ' lookup's result.
            restnnStr.Clear()
            restnnStr = clsDatabaseFunctions.ConfigurationGetDataset("MYOBExecutable", "", "")
            If restnnStr.Tables(0).Rows.Count < 1 Then
                strMYOBExec = ""
            Else
                strMYOBExec = restnnStr.Tables(0).Rows(0).Item("ConfigurationValue")
            End If

            restnnStr.Clear()
            restnnStr = clsDatabaseFunctions.ConfigurationGetDataset("MYOBKEY", "", "")
            If restnnStr.Tables(0).Rows.Count < 1 Then
                strMYOBKey = ""
            Else
                strMYOBKey = restnnStr.Tables(0).Rows(0).Item("ConfigurationValue")
            End If

            restnnStr.Clear()
            restnnStr = clsDatabaseFunctions.ConfigurationGetDataset("MYOBPassword", "", "")
            If restnnStr.Tables(0).Rows.Count < 1 Then
                strMYOBPassword = ""
            Else
                strMYOBPassword = restnnStr.Tables(0).Rows(0).Item("ConfigurationValue")
            End If

            restnnStr.Clear()
            restnnStr = clsDatabaseFunctions.ConfigurationGetDataset("MYOBUserID", "", "")
            If restnnStr.Tables(0).Rows.Count < 1 Then
                strMYOBPUsr = ""
            Else
                strMYOBPUsr = restnnStr.Tables(0).Rows(0).Item("ConfigurationValue")
            End If

            restnnStr.Clear()

            ' Read the required section.
            Dim asc As System.Collections.Specialized.NameValueCollection = System.Configuration.ConfigurationManager.AppSettings
            ' If the MYOBDriver key is absent, Item returns Nothing, which concatenates as an
            ' empty string. The result then begins with ";TYPE=".
            strConStr = asc.Item("MYOBDriver")

            ' Values are joined without quoting or escaping, so none of them may contain a
            ' semicolon. The same text is built in MYOBConnect, so a change to either must be
            ' copied to the other.
            myCnnStr = strConStr & ";TYPE=MYOB;UID=" & strMYOBPUsr & ";" & "PWD=" & strMYOBPassword & ";" & "KEY=" & strMYOBKey & ";" & "DATABASE=" & strMYOBDbase & ";" & "HOST_EXE_PATH=" & strMYOBExec & ";" & "DRIVER_COMPLETION=DRIVER_NOPROMPT;SQL_LOGIN_TIMEOUT=60;SUPPRESS_WARNINGS=false;INSERT_TYPE=UPDATE_DUPLICATES;SQL_ATTR_AUTOCOMMIT=1;ACCESS_TYPE=READ_WRITE;NETWORK_PROTOCOL=TCPIP;"
            myStr = myCnnStr

        Catch ex As Exception
            ' Any failure in the lookups or AppSettings read lands here, so the method itself
            ' never throws.
            myStr = ""
            strErr = ex.Message
        End Try

        Return (myStr) 'Returns a connection string

    End Function

    ''' <summary>
    ''' Opens the shared ODBCConnection with a string built the same way as in
    ''' GetMYOBConnectionString. It returns True on success and False on any exception from Open,
    ''' without passing on the message. The configuration reads sit outside the Try, so a failure
    ''' there propagates to the caller instead of returning False.
    ''' </summary>
    Public Function MYOBConnect() As Boolean
        Dim restnnStr As DataSet
        Dim strCon As String
        Dim strMYOBDbase As String
        Dim strMYOBExec As String
        Dim strMYOBKey As String
        Dim strMYOBPassword As String
        Dim strMYOBPUsr As String
        Dim strConStr As String
        'Build cnnString based on local machine variables - no associated database connection
        restnnStr = clsDatabaseFunctions.ConfigurationGetDataset("MYOBDatabase", "", "")
        If restnnStr.Tables(0).Rows.Count < 1 Then
            strMYOBDbase = ""
        Else
            strMYOBDbase = restnnStr.Tables(0).Rows(0).Item("ConfigurationValue")
        End If

        restnnStr.Clear()
        restnnStr = clsDatabaseFunctions.ConfigurationGetDataset("MYOBExecutable", "", "")
        If restnnStr.Tables(0).Rows.Count < 1 Then
            strMYOBExec = ""
        Else
            strMYOBExec = restnnStr.Tables(0).Rows(0).Item("ConfigurationValue")
        End If

        restnnStr.Clear()
        restnnStr = clsDatabaseFunctions.ConfigurationGetDataset("MYOBKEY", "", "")
        If restnnStr.Tables(0).Rows.Count < 1 Then
            strMYOBKey = ""
        Else
            strMYOBKey = restnnStr.Tables(0).Rows(0).Item("ConfigurationValue")
        End If

        restnnStr.Clear()
        restnnStr = clsDatabaseFunctions.ConfigurationGetDataset("MYOBPassword", "", "")
        If restnnStr.Tables(0).Rows.Count < 1 Then
            strMYOBPassword = ""
        Else
            strMYOBPassword = restnnStr.Tables(0).Rows(0).Item("ConfigurationValue")
        End If

        restnnStr.Clear()
        restnnStr = clsDatabaseFunctions.ConfigurationGetDataset("MYOBUserID", "", "")
        If restnnStr.Tables(0).Rows.Count < 1 Then
            strMYOBPUsr = ""
        Else
            strMYOBPUsr = restnnStr.Tables(0).Rows(0).Item("ConfigurationValue")
        End If
        restnnStr.Clear()

        ' Read the required section.
        Dim asc As System.Collections.Specialized.NameValueCollection = System.Configuration.ConfigurationManager.AppSettings
        strConStr = asc.Item("MYOBDriver")


        strCon = strConStr & ";TYPE=MYOB;UID=" & strMYOBPUsr & ";" & "PWD=" & strMYOBPassword & ";" & "KEY=" & strMYOBKey & ";" & "DATABASE=" & strMYOBDbase & ";" & "HOST_EXE_PATH=" & strMYOBExec & ";" & "DRIVER_COMPLETION=DRIVER_NOPROMPT;SQL_LOGIN_TIMEOUT=60;SUPPRESS_WARNINGS=false;INSERT_TYPE=UPDATE_DUPLICATES;SQL_ATTR_AUTOCOMMIT=1;ACCESS_TYPE=READ_WRITE;NETWORK_PROTOCOL=TCPIP;"

        Try
            ' Assigned on every call, so each connect uses the configuration values current at
            ' that moment.
            ODBCConnection.ConnectionString = strCon

            ODBCConnection.Open()
            ' After a successful Open, the thread pauses 100 ms and processes pending Windows
            ' Forms messages before reporting success.
            Threading.Thread.Sleep(100)
            System.Windows.Forms.Application.DoEvents()
            Return (True)
        Catch ex As OdbcException
            Return (False)
        Catch ex As Exception
            Return (False)
        End Try

    End Function

    ''' <summary>
    ''' Closes and then disposes the shared connection. MYOBExecuteDataset calls it after every
    ''' query, and the next MYOBConnect sets a new connection string on the same field.
    ''' </summary>
    Public Function MYOBDisconnect() As Boolean

        ODBCConnection.Close()
        ODBCConnection.Dispose()

    End Function

    ''' <summary>
    ''' Runs one query on the shared connection, connecting first and disconnecting in Finally so
    ''' the connection is closed after every query that connected. Rows go into a table named
    ''' "Select" at index 0. If MYOBConnect fails, an empty DataSet with no tables is returned and
    ''' strError is unchanged. If the query fails, Nothing is returned and strError holds the text,
    ''' taken from GetADONETError for ODBC errors.
    ''' </summary>
    Public Function MYOBExecuteDataset(ByVal strQry As String, Optional ByRef strError As String = "") As DataSet
        Dim ds As New DataSet
        Dim Odbccomm As OdbcCommand
        Dim Odbcdadapt As OdbcDataAdapter
        Dim strErr As String = ""

        If MYOBConnect() Then
            Try

                Odbccomm = New OdbcCommand(strQry, ODBCConnection)
                Odbcdadapt = New OdbcDataAdapter
                Odbcdadapt.SelectCommand = Odbccomm
                Odbcdadapt.Fill(ds, "Select")
            Catch Ex As OdbcException
                strError = GetADONETError(Ex)
                ds = Nothing
            Catch ex As Exception
                strError = ex.Message
                ds = Nothing
            Finally
                MYOBDisconnect()
            End Try
        End If

        Return (ds)


    End Function
    ''' <summary>
    ''' Copies active individual employees into local contacts under the first company that
    ''' CompanyGetDataset returns for type "Employee". Each contact is inserted, or updated when one
    ''' with the same first and last name already exists. Returns False when no such company exists.
    ''' </summary>
    Public Function ImportEmployees() As Boolean
        Dim dsCompany As DataSet = clsDatabaseFunctions.CompanyGetDataset("", "", "Employee", True, True)
        Dim dsContact As DataSet
        Dim intLoop As Integer
        Dim intCompanyType As Integer
        Dim intCompany As Integer
        Dim picPicturesByte() As Byte
        Dim blActive As Boolean
        Dim intDepartment As Integer
        Dim myPicPath As String
        Dim strEmpCode, strFax, strFirstName, strLastName, strEmail, strNotes, strPhone1, strPhone2, strSalute, strTitle, strMobile As String
        Dim intGender As Integer
        Dim strSQL As String
        Dim dsEmployees As DataSet

        If dsCompany.Tables(0).Rows.Count > 0 Then
            ' The CompanyID of the first Employee company, used as the company of every imported
            ' contact.
            intCompanyType = dsCompany.Tables(0).Rows(0).Item("CompanyID")
            dsCompany.Clear()

            ' Only rows with IsInactive 'N' and IsIndividual 'Y' come back. An employee with
            ' several address rows appears once per address, so later rows update the contact
            ' written by earlier ones.
            strSQL = "SELECT Employees.CardIdentification, Employees.FirstName, Employees.LastName, Address.Phone1, Address.Phone2, Address.Fax, Address.Email, Employees.Notes, Employees.IsInactive, Employees.IsIndividual, Address.Salutation, Employees.Gender " & _
"FROM Address INNER JOIN Locations ON Address.Location = Locations.LocationID INNER JOIN Employees ON Address.CardRecordID = Employees.CardRecordID WHERE (Employees.IsInactive = N'N') AND (Employees.IsIndividual = N'Y')"

            dsEmployees = MYOBExecuteDataset(strSQL)

            For intLoop = 0 To dsEmployees.Tables(0).Rows.Count - 1

                If dsEmployees.Tables(0).Rows(intLoop).Item("CardIdentification") Is DBNull.Value Then
                    strEmpCode = ""
                Else
                    ' Any card identification containing "NONE" anywhere is stored as an empty
                    ' employee code.
                    If InStr(dsEmployees.Tables(0).Rows(intLoop).Item("CardIdentification"), "NONE") <> 0 Then
                        strEmpCode = ""
                    Else
                        strEmpCode = dsEmployees.Tables(0).Rows(intLoop).Item("CardIdentification")
                    End If
                End If

                ' Salutation, title and mobile are not read from the query, so they are stored
                ' empty for every employee.
                strSalute = ""

                If dsEmployees.Tables(0).Rows(intLoop).Item("FirstName") Is DBNull.Value Then
                    strFirstName = ""
                Else
                    strFirstName = dsEmployees.Tables(0).Rows(intLoop).Item("FirstName")
                End If
                If dsEmployees.Tables(0).Rows(intLoop).Item("LastName") Is DBNull.Value Then
                    strLastName = ""
                Else
                    strLastName = dsEmployees.Tables(0).Rows(intLoop).Item("LastName")
                End If
                strTitle = ""
                If dsEmployees.Tables(0).Rows(intLoop).Item("Phone1") Is DBNull.Value Then
                    strPhone1 = ""
                Else
                    strPhone1 = dsEmployees.Tables(0).Rows(intLoop).Item("Phone1")
                End If
                If dsEmployees.Tables(0).Rows(intLoop).Item("Phone2") Is DBNull.Value Then
                    strPhone2 = ""
                Else
                    strPhone2 = dsEmployees.Tables(0).Rows(intLoop).Item("Phone2")
                End If
                If dsEmployees.Tables(0).Rows(intLoop).Item("Fax") Is DBNull.Value Then
                    strFax = ""
                Else
                    strFax = dsEmployees.Tables(0).Rows(intLoop).Item("Fax")
                End If
                strMobile = ""
                If dsEmployees.Tables(0).Rows(intLoop).Item("Email") Is DBNull.Value Then
                    strEmail = ""
                Else
                    strEmail = dsEmployees.Tables(0).Rows(intLoop).Item("Email")
                End If
                If dsEmployees.Tables(0).Rows(intLoop).Item("Notes") Is DBNull.Value Then
                    strNotes = ""
                Else
                    strNotes = dsEmployees.Tables(0).Rows(intLoop).Item("Notes")
                End If

                ' Because the query filters on IsInactive 'N', imported rows always take the True
                ' branch.
                If dsEmployees.Tables(0).Rows(intLoop).Item("IsInactive") = "N" Then
                    blActive = True
                Else
                    blActive = False
                End If
                ' Gender "M" maps to 1 and every other letter maps to 4.
                If dsEmployees.Tables(0).Rows(intLoop).Item("Gender") = "M" Then
                    intGender = 1
                Else
                    intGender = 4
                End If
                intCompany = intCompanyType

                ' The first department row becomes the department for every contact. It is fetched
                ' again for each employee, and if none is found the previous value, initially 0,
                ' is kept.
                dsCompany = clsDatabaseFunctions.DepartmentGetDataset("", "", True)
                If dsCompany.Tables(0).Rows.Count > 0 Then
                    intDepartment = dsCompany.Tables(0).Rows(0).Item("DepartmentID")
                End If
                dsCompany.Clear()

                'Get Default Picture
                If picPicturesByte Is Nothing Then
                    ' Runs only for the first employee, and the same bytes then go to every
                    ' contact. The DefaultPicturePath file is used when it exists; otherwise
                    ' cross.jpg in the startup folder is read.
                    If System.IO.File.Exists(System.Configuration.ConfigurationManager.AppSettings.Item("DefaultPicturePath")) Then
                        myPicPath = System.Configuration.ConfigurationManager.AppSettings.Item("DefaultPicturePath")
                    Else
                        myPicPath = Application.StartupPath & "\" & "cross.jpg"
                    End If

                    picPicturesByte = clsGeneralMethods.ReadImageToByteArray(myPicPath)
                End If

                ' A contact matches when it has the same first and last name within the Employee
                ' company. No match inserts a new contact; otherwise the first match is
                ' overwritten with every field.
                dsContact = clsDatabaseFunctions.ContactGetDataset(intCompanyType, "", strFirstName, strLastName)

                If dsContact.Tables(0).Rows.Count <= 0 Then

                    clsDatabaseFunctions.ContactInsert(strEmpCode, strSalute, strFirstName, strLastName, strTitle, strPhone1, strPhone2, strMobile, strFax, strEmail, strNotes, blActive, intGender, intCompany, intDepartment, picPicturesByte)
                Else
                    clsDatabaseFunctions.ContactUpdate(dsContact.Tables(0).Rows(0).Item("ContactID"), strEmpCode, strSalute, strFirstName, strLastName, strTitle, strPhone1, strPhone2, strMobile, strFax, strEmail, strNotes, blActive, intGender, intCompany, intDepartment, picPicturesByte)
                End If

                dsContact.Clear()

            Next

        Else
            Return (False)
        End If

    End Function

    ''' <summary>
    ''' Copies active customer cards into local companies of the "Customer" company type and matches
    ''' existing companies by name. Returns False only when that company type is missing.
    ''' </summary>
    Public Function ImportCustomers() As Boolean
        Dim dsCompanyType As DataSet = clsDatabaseFunctions.CompanyTypeGetDataset("Customer", True)
        Dim dsCustomers As DataSet
        Dim dsCompany As DataSet
        Dim intLoop As Integer
        Dim intCompanyType As Integer
        Dim blActive As Boolean
        Dim strEmail, strName, strWebPage, strNotes, strABN, strCustomerNo As String
        Dim strSQL As String

        If dsCompanyType.Tables(0).Rows.Count > 0 Then
            ' The CompanyTypeID of the first Customer type row, passed as the type on every insert
            ' and update.
            intCompanyType = dsCompanyType.Tables(0).Rows(0).Item("CompanyTypeID")
        Else
            Return (False)
        End If

        ' The inner joins skip a customer with no address row. A customer with several addresses
        ' is processed once per address, and each pass updates the same company.
        strSQL = "SELECT Customers.CardIdentification, Customers.Name, Customers.ABN, Customers.IsInactive, Customers.Notes, Address.WWW, Address.Email FROM Customers INNER JOIN Address ON Customers.CardRecordID = Address.CardRecordID INNER JOIN Locations ON Address.Location = Locations.LocationID WHERE (Customers.IsInactive = N'N')"
        dsCustomers = MYOBExecuteDataset(strSQL)

        For intLoop = 0 To dsCustomers.Tables(0).Rows.Count - 1

            If dsCustomers.Tables(0).Rows(intLoop).Item("CardIdentification") Is DBNull.Value Then
                strCustomerNo = ""
            Else
                strCustomerNo = dsCustomers.Tables(0).Rows(intLoop).Item("CardIdentification")
            End If

            If dsCustomers.Tables(0).Rows(intLoop).Item("Name") Is DBNull.Value Then
                strName = ""
            Else
                strName = dsCustomers.Tables(0).Rows(intLoop).Item("Name")
            End If
            If dsCustomers.Tables(0).Rows(intLoop).Item("ABN") Is DBNull.Value Then
                strABN = ""
            Else
                strABN = dsCustomers.Tables(0).Rows(intLoop).Item("ABN")
            End If

            ' Because the query keeps only IsInactive 'N', this sets True for every imported row.
            If dsCustomers.Tables(0).Rows(intLoop).Item("IsInactive") = "N" Then
                blActive = True
            Else
                blActive = False
            End If

            If dsCustomers.Tables(0).Rows(intLoop).Item("Notes") Is DBNull.Value Then
                strNotes = ""
            Else
                strNotes = dsCustomers.Tables(0).Rows(intLoop).Item("Notes")
            End If

            If dsCustomers.Tables(0).Rows(intLoop).Item("WWW") Is DBNull.Value Then
                strWebPage = ""
            Else
                strWebPage = dsCustomers.Tables(0).Rows(intLoop).Item("WWW")
            End If

            If dsCustomers.Tables(0).Rows(intLoop).Item("Email") Is DBNull.Value Then
                strEmail = ""
            Else
                strEmail = dsCustomers.Tables(0).Rows(intLoop).Item("Email")
            End If

            ' The match is by name among Customer companies. The card identification is written
            ' but not used to find a record, so renaming a card in the source produces a new local
            ' company.
            dsCompany = clsDatabaseFunctions.CompanyGetDataset("", strName, "Customer", True, True)

            If dsCompany.Tables(0).Rows.Count <= 0 Then

                clsDatabaseFunctions.CompanyInsert(strCustomerNo, strName, strABN, blActive, strNotes, intCompanyType, strWebPage, strEmail)
            Else
                clsDatabaseFunctions.CompanyUpdate(dsCompany.Tables(0).Rows(0).Item("CompanyID"), strCustomerNo, strName, strABN, blActive, strNotes, intCompanyType, strWebPage, strEmail)
            End If



        Next

    End Function
    ''' <summary>
    ''' Follows the same steps as ImportCustomers against the Suppliers table and the "Supplier"
    ''' company type. Here the variable dsCustomers holds supplier rows.
    ''' </summary>
    Public Function ImportSuppliers() As Boolean
        Dim dsCompanyType As DataSet = clsDatabaseFunctions.CompanyTypeGetDataset("Supplier", True)
        Dim dsCustomers As DataSet
        Dim dsCompany As DataSet
        Dim intLoop As Integer
        Dim intCompanyType As Integer
        Dim blActive As Boolean
        Dim strEmail, strName, strWebPage, strNotes, strABN, strCustomerNo As String
        Dim strSQL As String

        If dsCompanyType.Tables(0).Rows.Count > 0 Then
            intCompanyType = dsCompanyType.Tables(0).Rows(0).Item("CompanyTypeID")
        Else
            Return (False)
        End If

        ' The same joins apply: suppliers with no address row are skipped, and a supplier with
        ' several addresses updates its company once per address.
        strSQL = "SELECT Suppliers.CardIdentification, Suppliers.Name, Suppliers.ABN, Suppliers.IsInactive, Suppliers.Notes, Address.WWW, Address.Email FROM Suppliers INNER JOIN Address ON Suppliers.CardRecordID = Address.CardRecordID INNER JOIN Locations ON Address.Location = Locations.LocationID WHERE (Suppliers.IsInactive = N'N')"
        dsCustomers = MYOBExecuteDataset(strSQL)

        For intLoop = 0 To dsCustomers.Tables(0).Rows.Count - 1

            If dsCustomers.Tables(0).Rows(intLoop).Item("CardIdentification") Is DBNull.Value Then
                strCustomerNo = ""
            Else
                strCustomerNo = dsCustomers.Tables(0).Rows(intLoop).Item("CardIdentification")
            End If

            If dsCustomers.Tables(0).Rows(intLoop).Item("Name") Is DBNull.Value Then
                strName = ""
            Else
                strName = dsCustomers.Tables(0).Rows(intLoop).Item("Name")
            End If
            If dsCustomers.Tables(0).Rows(intLoop).Item("ABN") Is DBNull.Value Then
                strABN = ""
            Else
                strABN = dsCustomers.Tables(0).Rows(intLoop).Item("ABN")
            End If

            If dsCustomers.Tables(0).Rows(intLoop).Item("IsInactive") = "N" Then
                blActive = True
            Else
                blActive = False
            End If

            If dsCustomers.Tables(0).Rows(intLoop).Item("Notes") Is DBNull.Value Then
                strNotes = ""
            Else
                strNotes = dsCustomers.Tables(0).Rows(intLoop).Item("Notes")
            End If

            If dsCustomers.Tables(0).Rows(intLoop).Item("WWW") Is DBNull.Value Then
                strWebPage = ""
            Else
                strWebPage = dsCustomers.Tables(0).Rows(intLoop).Item("WWW")
            End If

            If dsCustomers.Tables(0).Rows(intLoop).Item("Email") Is DBNull.Value Then
                strEmail = ""
            Else
                strEmail = dsCustomers.Tables(0).Rows(intLoop).Item("Email")
            End If

            ' The match is by name among Supplier companies, so a customer and a supplier with the
            ' same name stay as separate records.
            dsCompany = clsDatabaseFunctions.CompanyGetDataset("", strName, "Supplier", True, True)

            If dsCompany.Tables(0).Rows.Count <= 0 Then

                clsDatabaseFunctions.CompanyInsert(strCustomerNo, strName, strABN, blActive, strNotes, intCompanyType, strWebPage, strEmail)
            Else
                clsDatabaseFunctions.CompanyUpdate(dsCompany.Tables(0).Rows(0).Item("CompanyID"), strCustomerNo, strName, strABN, blActive, strNotes, intCompanyType, strWebPage, strEmail)
            End If

        Next

    End Function
    ''' <summary>
    ''' Copies active items into local parts, creating part categories as needed, and matches each
    ''' part on its item number.
    ''' </summary>
    Public Function ImportParts() As Boolean
        Dim dsParts As DataSet
        Dim strSQL As String = "SELECT ItemName, ItemNumber, ItemDescription, IsInactive, TaxExclusiveLastPurchasePrice, ItemID, QuantityOnHand, CustomField1, CustomField2, CustomField3 FROM Items WHERE (IsInactive = N'N') ORDER BY ItemNumber"
        Dim intLoop As Integer
        Dim strWhiteBoard, stronHand, strPosition, strRow, strURL, strEdgeParts, strCategory, strItemNumber, strDescription, strID As String
        Dim blActive As Boolean
        Dim dtLast As DateTime
        Dim dblSellEd, dblQOH As Double
        Dim intCategory As Integer
        Dim lnwEdgeParts As Long
        Dim lnURL As Long
        Dim myArr() As String
        Dim blVendor As Boolean
        Dim blUnitsPack As Boolean

        ' The query returns items sorted by ItemNumber, so parts are inserted or updated in that
        ' order.
        dsParts = MYOBExecuteDataset(strSQL)


        For intLoop = 0 To dsParts.Tables(0).Rows.Count - 1


            ' ItemNumber, ItemName, ItemDescription, TaxExclusiveLastPurchasePrice, ItemID and
            ' QuantityOnHand are assigned without DBNull checks. ItemName is stored as the
            ' description and ItemDescription as the category text.
            strItemNumber = dsParts.Tables(0).Rows(intLoop).Item("ItemNumber")
            strDescription = dsParts.Tables(0).Rows(intLoop).Item("ItemName")
            strCategory = dsParts.Tables(0).Rows(intLoop).Item("ItemDescription")
            If dsParts.Tables(0).Rows(intLoop).Item("IsInactive") = "N" Then
                blActive = True
            Else
                blActive = False
            End If
            dblSellEd = dsParts.Tables(0).Rows(intLoop).Item("TaxExclusiveLastPurchasePrice")
            ' The last-updated time is the moment of import, not a value read from the source.
            dtLast = Now
            strID = dsParts.Tables(0).Rows(intLoop).Item("ItemID")
            dblQOH = dsParts.Tables(0).Rows(intLoop).Item("QuantityOnHand")

            If dsParts.Tables(0).Rows(intLoop).Item("CustomField3") <> "" Or (Not IsDBNull(dsParts.Tables(0).Rows(intLoop).Item("CustomField3"))) Then
                ' CustomField3 holds up to six ';'-separated values in this order: whiteboard, on
                ' hand, position, row, URL, edge parts. Missing trailing values become empty. For
                ' example, "A;B;C" splits into three parts, selecting Case 2, so whiteboard is A,
                ' on hand is B, position is C and the rest are empty.
                myArr = Split(dsParts.Tables(0).Rows(intLoop).Item("CustomField3"), ";", , CompareMethod.Binary)
                Select Case myArr.Length - 1
                    Case 0
                        strWhiteBoard = myArr(0)
                        stronHand = ""
                        strPosition = ""
                        strRow = ""
                        strURL = ""
                        strEdgeParts = ""
                    Case 1
                        strWhiteBoard = myArr(0)
                        stronHand = myArr(1)
                        strPosition = ""
                        strRow = ""
                        strURL = ""
                        strEdgeParts = ""
                    Case 2
                        strWhiteBoard = myArr(0)
                        stronHand = myArr(1)
                        strPosition = myArr(2)
                        strRow = ""
                        strURL = ""
                        strEdgeParts = ""
                    Case 3
                        strWhiteBoard = myArr(0)
                        stronHand = myArr(1)
                        strPosition = myArr(2)
                        strRow = myArr(3)
                        strURL = ""
                        strEdgeParts = ""
                    Case 4
                        strWhiteBoard = myArr(0)
                        stronHand = myArr(1)
                        strPosition = myArr(2)
                        strRow = myArr(3)
                        strURL = myArr(4)
                        strEdgeParts = ""
                    Case 5
                        strWhiteBoard = myArr(0)
                        stronHand = myArr(1)
                        strPosition = myArr(2)
                        strRow = myArr(3)
                        strURL = myArr(4)
                        strEdgeParts = myArr(5)
                End Select
            Else
                ' Gives every location field an empty value when the custom field is not split.
                strWhiteBoard = ""
                stronHand = ""
                strPosition = ""
                strRow = ""
                strURL = ""
                strEdgeParts = ""
            End If

            ' Only the text "yes", in any letter case, sets the flag; every other value clears it.
            If UCase(dsParts.Tables(0).Rows(intLoop).Item("CustomField1")) = "YES" Then
                blVendor = True
            Else
                blVendor = False
            End If

            ' Same rule as above, applied to CustomField2.
            If UCase(dsParts.Tables(0).Rows(intLoop).Item("CustomField2")) = "YES" Then
                blUnitsPack = True
            Else
                blUnitsPack = False
            End If


            ' The whiteboard text is the category key. A result of 0 or less means the category is
            ' unknown, so it is inserted and looked up again to get its new ID. An empty
            ' whiteboard is handled the same way.
            intCategory = clsDatabaseFunctions.PartCategoryCheck(strWhiteBoard)
            If intCategory <= 0 Then
                clsDatabaseFunctions.PartCategoryInsert(strWhiteBoard)
                intCategory = clsDatabaseFunctions.PartCategoryCheck(strWhiteBoard)
            End If

            ' Set to 1 for every part, inserted and updated alike.
            lnwEdgeParts = 1

            ' A result above 0 is treated as the existing part's ID and passed to PartsUpdate; 0
            ' or less selects PartsInsert.
            lnURL = clsDatabaseFunctions.PartsCheckNumber(strItemNumber)

            If lnURL <= 0 Then
                clsDatabaseFunctions.PartsInsert(strItemNumber, strDescription, strCategory, blActive, dblSellEd, dtLast, strID, dblQOH, strWhiteBoard, stronHand, strPosition, strRow, strURL, strEdgeParts, blVendor, blUnitsPack, intCategory, lnwEdgeParts)
            Else
                clsDatabaseFunctions.PartsUpdate(CInt(lnURL), strItemNumber, strDescription, strCategory, blActive, dblSellEd, dtLast, strID, dblQOH, strWhiteBoard, stronHand, strPosition, strRow, strURL, strEdgeParts, blVendor, blUnitsPack, intCategory, lnwEdgeParts)
            End If

        Next

    End Function

End Class
