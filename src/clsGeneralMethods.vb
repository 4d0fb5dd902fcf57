' Shared helpers for the application: converting between image files and byte arrays, checking an
' e-mail address pattern, testing a database connection string, and saving and restoring the
' application's .config file under the user's local application data folder. RestoreConfig ties
' several of these together. It copies the backed-up config beside the executable, reads its
' ConnectionString setting with GetNodeValueFromXML, verifies it with ConnectToDatabase and
' publishes it in gConnectionString. BackUpConfig writes the backup that RestoreConfig reads.
' Failures are shown in a message box, logged through WriteToLogFile, or reduced to a False
' result.
Option Explicit On

Imports System.IO
Imports System.Xml.XPath
Imports System.Text.RegularExpressions
Imports System.Data.SqlClient

Public Class clsGeneralMethods

    ''' <summary>
    ''' The array is sized from FileInfo.Length, so a 1,024-byte file gives ReDim image(1023), which
    ''' is 1,024 elements. If opening the file fails, a message box is shown and Nothing is
    ''' returned.
    ''' </summary>
    Public Shared Function ReadImageToByteArray(ByVal strFileName As String) As Byte()
        Dim fs As FileStream = Nothing
        Dim image() As Byte

        Try
            fs = New FileStream(strFileName, FileMode.Open, FileAccess.Read)
            Dim info As New FileInfo(strFileName)
            Dim length As Long = info.Length
            Dim numBytes As Integer = Convert.ToInt32(length)
            ReDim image(numBytes - 1)

            fs.Read(image, 0, numBytes)

        Catch ex As Exception

            MessageBox.Show("Error reading image to array :" & ex.Message)

        Finally
            If fs IsNot Nothing Then
                fs.Close()
            End If
        End Try

        Return image
    End Function

    ''' <summary>
    ''' The decoded image is copied into a new Bitmap inside the Using block, so the result does not
    ''' depend on the stream, which is closed in Finally. On failure a message box is shown and
    ''' Nothing is returned.
    ''' </summary>
    Public Shared Function GetImageFromByteArray(ByVal bytePicture() As Byte) As Image
        Dim imgPicture As Image
        Dim msMemoryStream As MemoryStream

        Try
            msMemoryStream = New MemoryStream(bytePicture)
            Using imgLoaded As Image = Image.FromStream(msMemoryStream)
                imgPicture = New Bitmap(imgLoaded)
            End Using

        Catch ex As Exception
            MessageBox.Show("GetImageFromByteArray :" & ex.Message)

        Finally

            If msMemoryStream IsNot Nothing Then
                msMemoryStream.Close()
                msMemoryStream.Dispose()
            End If

        End Try

        Return imgPicture

    End Function

    Public Function ParseEmailAddress(ByVal emailString As String) As Boolean

        ' Create a Regex  
        Dim r As New Regex("(\S+)@([^\.\s]+)(?:\.([^\.\s]+))+")


        ' Create a Match  
        Dim m As Match = r.Match(emailString)
        Dim c As Group
        If m.Success Then
            Dim result As String = ""
            result = result + "User name: " + m.Groups(1).Value _
               + vbCrLf
            Dim i As Integer
            For i = 2 To m.Groups.Count - 1
                c = m.Groups(i)
                Dim cc As Capture
                For Each cc In c.Captures
                    result = result + "Address part: " + cc.Value + vbCrLf
                Next cc
            Next i
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Opens a connection and closes it at once; True means Open succeeded, and any exception,
    ''' including one from an empty or invalid string, gives False.
    ''' </summary>
    Public Shared Function ConnectToDatabase(ByVal strConnectionString As String) As Boolean
        Dim sqlconn As SqlConnection = Nothing

        Try
            sqlconn = New SqlConnection(strConnectionString)
            sqlconn.Open()

        Catch ex As Exception
            Return False

        Finally
            If sqlconn IsNot Nothing Then
                sqlconn.Close()
            End If
        End Try

        Return True

    End Function

    Public Shared Function RestoreConfig(ByVal strApplicationFolderName As String) As Boolean

        Dim blnResult As Boolean = True
        Dim strConnectionfilePath As String = ""
        Dim strConnectionString As String = ""


        Try
            ' The backup path is LocalApplicationData\folder\ followed by the executable's file
            ' name plus .config, so MyApp.exe gives MyApp.exe.config, the same name BackUpConfig
            ' writes.
            strConnectionfilePath = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\" & strApplicationFolderName & "\" & Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly().Location & ".config")

            If File.Exists(strConnectionfilePath) Then
                ' The backup overwrites the config next to the executable before the connection
                ' string is read from the backup copy.
                File.Copy(strConnectionfilePath, Application.StartupPath & "\" & Path.GetFileName(strConnectionfilePath), True)
                strConnectionString = GetNodeValueFromXML("configuration/appSettings", strConnectionfilePath)

            End If

            ' Or does not short-circuit, so ConnectToDatabase runs even on an empty string and
            ' returns False for it. A missing backup therefore leaves the string empty and the
            ' result False.
            If Not ConnectToDatabase(strConnectionString) Or strConnectionString.Length = 0 Then

                blnResult = False
            Else

                ' Only a connection string that opened successfully is stored in
                ' gConnectionString.
                gConnectionString = strConnectionString
            End If

        Catch ex As Exception
            blnResult = False
            WriteToLogFile("RestoreConfig", ex.Message)
        End Try

        Return blnResult

    End Function

    Public Shared Sub BackUpConfig(ByVal strFolderName As String)

        Dim strConfigFileName As String
        Dim strFolderPath As String

        strConfigFileName = System.Reflection.Assembly.GetExecutingAssembly().Location & ".config"
        ' This is the same folder RestoreConfig reads from when both receive the same name, and it
        ' is created if absent.
        strFolderPath = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\" & strFolderName


        Try

            If Not Directory.Exists(strFolderPath) Then
                Directory.CreateDirectory(strFolderPath)
            End If

            If System.IO.File.Exists(strConfigFileName) Then

                File.Copy(strConfigFileName, strFolderPath & "\" & Path.GetFileName(strConfigFileName), True)
            End If

        Catch ex As Exception
            WriteToLogFile("BackUpConfig", ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Walks every descendant element of the nodes matching strNode and returns the value attribute
    ''' of one whose key attribute is exactly ConnectionString. It returns an empty string when none
    ''' matches. Exit While leaves only the inner loop, so a later node in the outer selection can
    ''' overwrite an earlier value.
    ''' </summary>
    Public Shared Function GetNodeValueFromXML(ByVal strNode As String, ByVal strXMLPath As String)
        Dim strXMLVal As String = ""
        Dim myXPathDocument As XPath.XPathDocument = New XPath.XPathDocument(strXMLPath)
        Dim myXPathNavigator As XPathNavigator = myXPathDocument.CreateNavigator()
        Dim myXPathNodeIterator As XPathNodeIterator = myXPathNavigator.[Select](strNode)
        While (myXPathNodeIterator.MoveNext)
            Dim myXPathNavigator2 As XPathNavigator = myXPathNodeIterator.Current
            Dim myXPathNodeIterator2 As XPathNodeIterator = myXPathNavigator2.SelectDescendants(XPathNodeType.Element, False)
            While (myXPathNodeIterator2.MoveNext)
                If myXPathNodeIterator2.Current.GetAttribute("key", "").Equals("ConnectionString") Then

                    strXMLVal = myXPathNodeIterator2.Current.GetAttribute("value", "")
                    Exit While
                End If
            End While

        End While
        Return strXMLVal
    End Function

    Public Shared Sub WriteToLogFile(ByVal location As String, ByVal err As String)

        Dim objFileStream As FileStream = Nothing
        Dim objFileStream2 As FileStream = Nothing
        Dim strFileName As String
        Dim objStreamWRT As StreamWriter = Nothing
        Dim objStreamWRT2 As StreamWriter = Nothing

        ' Any error while logging is caught and discarded, so callers inside their own Catch
        ' blocks are never interrupted by it.
        Try

            If Not Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\Cyrofen Asset System") Then
                Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\Cyrofen Asset System")

            End If

            ' One file is kept per day, named from today's date in dd-MM-yy form, so all entries
            ' from the same day share a file.
            strFileName = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\Cyrofen Asset System\Log_" & Format(Today(), "dd-MM-yy").ToString & ".txt"

            ' Opening with OpenOrCreate and closing at once only makes sure the file exists; the
            ' second stream then appends to it.
            objFileStream = New FileStream(strFileName, FileMode.OpenOrCreate, FileAccess.ReadWrite)
            objStreamWRT = New StreamWriter(objFileStream)
            objStreamWRT.Close()
            objFileStream.Close()

            objFileStream2 = New FileStream(strFileName, FileMode.Append, FileAccess.Write)
            objStreamWRT2 = New StreamWriter(objFileStream2)


            ' Each entry is a blank line, the timestamp, and then the location and message between
            ' two dashed rules.
            objStreamWRT2.WriteLine("")
            objStreamWRT2.WriteLine(Now())
            objStreamWRT2.WriteLine("--------------------------------------------")
            objStreamWRT2.WriteLine(location & ", " & err)
            objStreamWRT2.WriteLine("--------------------------------------------")

            objStreamWRT2.Close()
            objFileStream2.Close()

        Catch ex As Exception

        End Try

    End Sub

End Class
