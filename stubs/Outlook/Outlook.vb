' Stand-in for Microsoft Outlook's object model (Microsoft.Office.Interop.Outlook) as a host program: CreateItem
' gives a MailItem whose Save, Display and Send write the message (headers and body) and copies of its
' attachments to the outbox folder named by the appSetting "OutlookOutbox" (default: "Outbox" beside the program).
Imports System.Configuration
Imports System.IO
Imports System.Linq
Imports System.Runtime.InteropServices
Imports System.Text

Namespace Microsoft.Office.Interop.Outlook

    ''' <summary>
    ''' Imitates enough of the Outlook object model to compose mail: Save, Display and Send only
    ''' write an .eml file and copies of the attachments to a folder rather than going through a
    ''' mail profile. Only mail items can be created, and bodies are only plain or HTML, with no
    ''' rich-text format.
    ''' </summary>
    Public Enum OlItemType
        olMailItem = 0
    End Enum

    Public Enum OlBodyFormat
        olFormatUnspecified = 0
        olFormatPlain = 1
        olFormatHTML = 2
    End Enum

    Public Enum OlImportance
        olImportanceLow = 0
        olImportanceNormal = 1
        olImportanceHigh = 2
    End Enum

    <ProgId("Outlook.Application")>
    Public Class Application

        Public Function CreateItem(ByVal itemType As OlItemType) As Object
            If itemType <> OlItemType.olMailItem Then Throw New ArgumentException("Only mail items can be created.", "itemType")
            Return New MailItem
        End Function

        Friend Shared ReadOnly Property Outbox As String
            Get
                Dim dir As String = ConfigurationManager.AppSettings("OutlookOutbox")
                If String.IsNullOrEmpty(dir) Then dir = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Outbox")
                Directory.CreateDirectory(dir)
                Return dir
            End Get
        End Property

    End Class

    Public Class MailItem

        Private mId As String
        Private mSent As Boolean

        Public Property [To] As String = ""
        Public Property CC As String = ""
        Public Property BCC As String = ""
        Public Property Subject As String = ""
        Public Property Body As String = ""
        Public Property BodyFormat As OlBodyFormat = OlBodyFormat.olFormatPlain
        Public Property Importance As OlImportance = OlImportance.olImportanceNormal
        Public Property ReadReceiptRequested As Boolean
        Public ReadOnly Property Attachments As New Attachments

        Public Property HTMLBody As String
            Get
                Return mHtml
            End Get
            Set(ByVal value As String)
                mHtml = value
                BodyFormat = OlBodyFormat.olFormatHTML
            End Set
        End Property
        Private mHtml As String = ""

        ' The recipients are the addresses in To, CC and BCC.
        Public ReadOnly Property Recipients As Recipients
            Get
                Return New Recipients(Me)
            End Get
        End Property

        Public Sub Save()
            Write()
        End Sub

        ''' <summary>
        ''' Opens no inspector window as Outlook does; the modal argument is ignored and the item is
        ''' written just as Save writes it.
        ''' </summary>
        Public Sub Display(Optional ByVal modal As Object = Nothing)
            Write()
        End Sub

        Public Sub Send()
            If Not Recipients.ResolveAll() OrElse Recipients.Count = 0 Then Throw New InvalidOperationException("Outlook does not recognize one or more names.")
            mSent = True
            Write()
        End Sub

        ' Writes <outbox>\<id>.eml and copies the attachments to <outbox>\<id>\; the same id is kept for
        ' each later write of this item.
        Private Sub Write()
            Dim outbox As String = Application.Outbox
            If mId Is Nothing Then mId = Now.ToString("yyyyMMdd-HHmmss-fff") & "-" & Guid.NewGuid().ToString("N").Substring(0, 8)
            Dim s As New StringBuilder
            s.Append("Date: ").Append(Now.ToString("r")).Append(vbCrLf)
            s.Append("To: ").Append([To]).Append(vbCrLf)
            If CC <> "" Then s.Append("Cc: ").Append(CC).Append(vbCrLf)
            If BCC <> "" Then s.Append("Bcc: ").Append(BCC).Append(vbCrLf)
            s.Append("Subject: ").Append(Subject).Append(vbCrLf)
            s.Append("Importance: ").Append({"low", "normal", "high"}(Importance)).Append(vbCrLf)
            If ReadReceiptRequested Then s.Append("X-Read-Receipt-Requested: yes").Append(vbCrLf)
            If Not mSent Then s.Append("X-Unsent: 1").Append(vbCrLf)
            If Attachments.Count > 0 Then
                Dim dir As String = Path.Combine(outbox, mId)
                Directory.CreateDirectory(dir)
                For Each a As Attachment In Attachments
                    File.Copy(a.PathName, Path.Combine(dir, a.FileName), True)
                    s.Append("X-Attachment: ").Append(mId).Append("/").Append(a.FileName).Append(vbCrLf)
                Next
            End If
            s.Append("MIME-Version: 1.0").Append(vbCrLf)
            Dim html As Boolean = BodyFormat = OlBodyFormat.olFormatHTML
            s.Append("Content-Type: text/").Append(If(html, "html", "plain")).Append("; charset=utf-8").Append(vbCrLf).Append(vbCrLf)
            s.Append(If(html, HTMLBody, Body))
            File.WriteAllText(Path.Combine(outbox, mId & ".eml"), s.ToString(), New UTF8Encoding(False))
        End Sub

    End Class

    Public Class Attachment
        Public Property PathName As String
        Public Property FileName As String
        Public Property DisplayName As String
    End Class

    Public Class Attachments
        Inherits System.Collections.ObjectModel.Collection(Of Attachment)

        ''' <summary>
        ''' The type and position arguments are ignored, and this collection is indexed from 0,
        ''' unlike Outlook's collections, which start at 1.
        ''' </summary>
        Public Overloads Function Add(ByVal source As Object, Optional ByVal type As Object = Nothing, Optional ByVal position As Object = Nothing, Optional ByVal displayName As Object = Nothing) As Attachment
            Dim p As String = CStr(source)
            If Not File.Exists(p) Then Throw New FileNotFoundException("Cannot find the attachment file.", p)
            Dim a As New Attachment With {.PathName = Path.GetFullPath(p), .FileName = Path.GetFileName(p)}
            a.DisplayName = If(displayName Is Nothing, a.FileName, CStr(displayName))
            Add(a)
            Return a
        End Function
    End Class

    Public Class Recipient
        Public Property Name As String
        Public ReadOnly Property Resolved As Boolean
            Get
                ' Resolves by the shape of the address only, not by looking it up in an address
                ' book as Outlook does.
                Return Name Like "?*@?*.?*"
            End Get
        End Property
    End Class

    Public Class Recipients
        Inherits System.Collections.ObjectModel.ReadOnlyCollection(Of Recipient)

        Friend Sub New(ByVal item As MailItem)
            MyBase.New((item.To & ";" & item.CC & ";" & item.BCC).Split(";"c, ","c).Select(Function(n) n.Trim()).Where(Function(n) n <> "").Select(Function(n) New Recipient With {.Name = n}).ToList())
        End Sub

        ' True when every address has the form name@domain.
        Public Function ResolveAll() As Boolean
            Return Me.All(Function(r) r.Resolved)
        End Function
    End Class

End Namespace
