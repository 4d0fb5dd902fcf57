' Builds and sends one mail message over SMTP, reporting every outcome as an Error_codes value
' rather than an exception. SendEmail first asks CheckSMTPService whether a local service named
' smtpsvc exists and is running, starting it if needed. It then checks that a recipient is set and
' assembles the message with optional CC, BCC and file attachments. Finally it sends the message
' through the server in strServer, using strUser and the decrypted strPassword as credentials.
Imports System.ServiceProcess

Public Class clsEmail
    ''' <summary>
    ''' Rebuilt on each send from arrAttachments; it holds the Attachment objects before they are
    ''' copied onto the message.
    ''' </summary>
    Dim arlAttachments As ArrayList
    Dim strAddressFrom As String = ""
    Dim strAddressTo As String = ""
    Dim strCC As String = ""
    Dim strBCC As String = ""
    Dim strSubject As String = ""
    Dim strBody As String = ""
    Dim strPassword As String = ""
    Dim strServer As String = ""
    Dim strUser As String = ""

    ''' <summary>
    ''' No_Error is the first member, so it is also the enum's default value of zero.
    ''' </summary>
    Public Enum Error_codes
        No_Error
        No_Service_Installed
        Cant_Start_Service
        No_Email_Address
        Error_Sending_Email
    End Enum

    ''' <summary>
    ''' These file paths are read only when blnAttachment is True, and they are skipped when the
    ''' array is Nothing.
    ''' </summary>
    Private arrAttachments() As String
    Private blnAttachment As Boolean


    Public Sub New(ByVal ConnectionString As String, ByVal strAttachments As String)

    End Sub

    Public Function SendEmail() As Error_codes


        Dim strBodyText As New System.Text.StringBuilder
        Dim objSecurity As New clsSecurity
        Dim eResult As Error_codes

        ' The service check runs before the recipient check, so a missing service is reported even
        ' when no address is set.
        eResult = CheckSMTPService()

        If eResult <> Error_codes.No_Error Then
            Return eResult
        End If


        strBodyText.Append(strBody)
        strBodyText.Append(vbCrLf)

        If String.IsNullOrEmpty(strAddressTo) Then
            eResult = Error_codes.No_Email_Address
            Return eResult
        End If

        Dim MailToSend As Net.Mail.MailMessage = New Net.Mail.MailMessage(Trim(strAddressFrom), Trim(strAddressTo))

        With MailToSend

            ' CC and BCC each hold a single address, which is trimmed and added as one
            ' MailAddress.
            If Not String.IsNullOrEmpty(strCC) Then
                .CC.Add(New System.Net.Mail.MailAddress(Trim(strCC)))
            End If

            If Not String.IsNullOrEmpty(strBCC) Then
                .Bcc.Add(New Net.Mail.MailAddress(Trim(strBCC)))
            End If

            .Subject = Trim(strSubject)
            .Body = strBodyText.ToString

            If blnAttachment Then
                arlAttachments = New ArrayList
                Dim i As Integer

                If Not IsNothing(arrAttachments) Then
                    For i = 0 To arrAttachments.Length - 1
                        arlAttachments.Add(New System.Net.Mail.Attachment(arrAttachments(i)))
                    Next
                End If

                If Not IsNothing(arlAttachments) Then
                    For Each atCurrent As System.Net.Mail.Attachment In arlAttachments
                        .Attachments.Add(atCurrent)
                    Next
                End If
            End If



        End With



        Try

            Dim SmtpClient As System.Net.Mail.SmtpClient = New System.Net.Mail.SmtpClient(strServer)
            ' The stored password is decrypted just before the credentials are built, and the
            ' field keeps the decrypted text afterwards.
            strPassword = objSecurity.DESDecryptString(strPassword)
            SmtpClient.Credentials = New System.Net.NetworkCredential(strUser, strPassword)
            SmtpClient.Send(MailToSend)
            eResult = Error_codes.No_Error

        Catch x As Exception
            ' Any failure while creating the client, decrypting or sending becomes
            ' Error_Sending_Email, and the exception detail is dropped.
            eResult = Error_codes.Error_Sending_Email


        End Try

        Return eResult
    End Function

    Private Function CheckSMTPService() As Error_codes

        Dim controllers As ServiceController() = ServiceController.GetServices()
        Dim SMTPid As ServiceController = Nothing
        Dim blnFoundService As Boolean = False
        Dim strServiceStatus As String = ""

        For Each s As ServiceController In controllers
            ' Names are compared after lowering them, so the match ignores case, and the first
            ' match found is used.
            If s.ServiceName.ToLower = "smtpsvc" Then
                blnFoundService = True
                SMTPid = s
                Exit For
            End If
        Next
        If Not blnFoundService Then Return Error_codes.No_Service_Installed

        ' Start is requested without waiting for the Running state, so No_Error here only means
        ' the call did not throw. When the service is already running, execution reaches End
        ' Function and the function returns the enum default, No_Error.
        If SMTPid.Status <> ServiceControllerStatus.Running Then

            Try
                SMTPid.Start()
                Return Error_codes.No_Error
            Catch
                Return Error_codes.Cant_Start_Service
            End Try
        End If
    End Function

End Class
