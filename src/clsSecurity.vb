Option Strict On
Option Explicit On
Imports System.Text
Imports System.Security
Imports System.Security.Cryptography
Imports System.IO

Public Class clsSecurity

    Private mCSP As SymmetricAlgorithm
    Private ByteConverter As New System.Text.ASCIIEncoding

    Private mCSPKey() As Byte = ByteConverter.GetBytes("YOUR_KEY")

    Private mCSPIV() As Byte = ByteConverter.GetBytes("YOUR_IV_")

    Private Shared mRSA As New System.Security.Cryptography.RSACryptoServiceProvider

    Public Function DESEncryptString(ByVal strData As String) As String

        Dim strEncryptedData As String = ""

        Try

            mCSP = SetEnc(False)

            mCSP.Key = mCSPKey

            mCSP.IV = mCSPIV

            Dim ICT As ICryptoTransform = mCSP.CreateEncryptor(mCSP.Key, mCSP.IV)

            Dim I() As Byte = System.Text.Encoding.UTF8.GetBytes(strData)

            Dim MS As New MemoryStream

            Dim CS As CryptoStream = New CryptoStream(MS, ICT, CryptoStreamMode.Write)

            CS.Write(I, 0, I.Length)

            CS.FlushFinalBlock()

            CS.Close()

            strEncryptedData = Convert.ToBase64String(MS.ToArray())

        Catch ex As Exception

            LogError("clsSecurity:DESEncryptString" & vbNewLine & "Exception Number: " & Err.Number.ToString & vbNewLine & "Exception Information :" & ex.ToString)

        End Try

        Return strEncryptedData

    End Function

    Public Function DESDecryptString(ByVal strData As String) As String

        Dim strDecryptedData As String = ""

        Try

            If String.IsNullOrEmpty(strData) Then

                Return ""

            End If

            mCSP = SetEnc(False)

            mCSP.Key = mCSPKey

            mCSP.IV = mCSPIV

            Dim ICT As ICryptoTransform = mCSP.CreateDecryptor(mCSP.Key, mCSP.IV)

            Dim I() As Byte = Convert.FromBase64String(strData)

            Dim MS As New MemoryStream

            Dim CS As CryptoStream = New CryptoStream(MS, ICT, CryptoStreamMode.Write)

            CS.Write(I, 0, I.Length)

            CS.FlushFinalBlock()

            CS.Close()

            strDecryptedData = System.Text.Encoding.UTF8.GetString(MS.ToArray())

        Catch ex As Exception

            LogError("clsSecurity:DESDecryptString" & vbNewLine & "Exception Number: " & Err.Number.ToString & vbNewLine & "Exception Information :" & ex.ToString)

        End Try

        Return strDecryptedData

    End Function

    Private Function SetEnc(ByVal blnTripleDES As Boolean) As SymmetricAlgorithm

        Try

            If blnTripleDES = False Then

                SetEnc = New DESCryptoServiceProvider

            Else

                SetEnc = New TripleDESCryptoServiceProvider

            End If

        Catch ex As Exception

            LogError("clsSecurity:SetEnc" & vbNewLine & "Exception Number: " & Err.Number.ToString & vbNewLine & "Exception Information :" & ex.ToString)

        End Try

    End Function

    Public Function RSAEncrypt(ByVal strData As String) As String

        Try

            Dim ByteConverter As New System.Text.ASCIIEncoding()

            Dim arrDataToEncrypt() As Byte = ByteConverter.GetBytes(strData)

            Dim arrOutput() As Byte

            arrOutput = mRSA.Encrypt(arrDataToEncrypt, False)

            RSAEncrypt = Convert.ToBase64String(arrOutput)

        Catch ex As Exception

            LogError("clsSecurity:RSAEncrypt" & vbNewLine & "Exception Number: " & Err.Number.ToString & vbNewLine & "Exception Information :" & ex.ToString)

        End Try

        Return RSAEncrypt

    End Function

    Public Function RSADecrypt(ByVal strData As String) As String

        Try

            Dim ByteConverter As New System.Text.ASCIIEncoding()

            Dim arrDataToDecrypt() As Byte = Convert.FromBase64String(strData)

            Dim arrOutput() As Byte

            arrOutput = mRSA.Decrypt(arrDataToDecrypt, False)

            RSADecrypt = ByteConverter.GetString(arrOutput)

        Catch ex As Exception

            LogError("clsSecurity:RSADecrypt" & vbNewLine & "Exception Number: " & Err.Number.ToString & vbNewLine & "Exception Information :" & ex.ToString)

        End Try

        Return RSADecrypt

    End Function

    Public Function encryptStringToBytes_AES(ByVal plainText As String, ByVal Key() As Byte, ByVal IV() As Byte, ByRef enc As String) As Byte()

        ' Check arguments.

        If plainText Is Nothing OrElse plainText.Length <= 0 Then

            Throw New ArgumentNullException("plainText")

        End If

        If Key Is Nothing OrElse Key.Length <= 0 Then

            Throw New ArgumentNullException("Key")

        End If

        If IV Is Nothing OrElse IV.Length <= 0 Then

            Throw New ArgumentNullException("IV")

        End If

        ' Declare the RijndaelManaged object

        ' used to encrypt the data.

        Dim aesAlg As RijndaelManaged = Nothing

        Dim msEncrypt As MemoryStream = Nothing

        Try

            ' Create a RijndaelManaged object

            ' with the specified key and IV.

            aesAlg = New RijndaelManaged

            aesAlg.Key = Key

            aesAlg.IV = IV


            ' Create an encryptor to perform the stream transform.

            Dim encryptor As ICryptoTransform = aesAlg.CreateEncryptor(aesAlg.Key, aesAlg.IV)


            ' Create the streams used for encryption.

            msEncrypt = New MemoryStream

            Using csEncrypt As New CryptoStream(msEncrypt, encryptor, CryptoStreamMode.Write)

                Using swEncrypt As New StreamWriter(csEncrypt)

                    'Write all data to the stream.

                    swEncrypt.Write(plainText)

                End Using

            End Using

        Finally

            ' Clear the RijndaelManaged object.

            If Not aesAlg Is Nothing Then

                aesAlg.Clear()

            End If

        End Try

        enc = Convert.ToBase64String(msEncrypt.ToArray)

        ' Return the encrypted bytes from the memory stream.

        Return msEncrypt.ToArray

    End Function

    Public Function decryptStringFromBytes_AES(ByVal cipherText() As Byte, ByVal Key() As Byte, ByVal IV() As Byte) As String

        ' Check arguments.

        If cipherText Is Nothing OrElse cipherText.Length <= 0 Then

            Throw New ArgumentNullException("cipherText")

        End If

        If Key Is Nothing OrElse Key.Length <= 0 Then

            Throw New ArgumentNullException("Key")

        End If

        If IV Is Nothing OrElse IV.Length <= 0 Then

            Throw New ArgumentNullException("IV")

        End If

        ' Declare the RijndaelManaged object

        ' used to decrypt the data.

        Dim aesAlg As RijndaelManaged = Nothing


        ' Declare the string used to hold

        ' the decrypted text.

        Dim plaintext As String = Nothing

        Try

            ' Create a RijndaelManaged object

            ' with the specified key and IV.

            aesAlg = New RijndaelManaged

            aesAlg.Key = Key

            aesAlg.IV = IV


            ' Create a decryptor to perform the stream transform.

            Dim decryptor As ICryptoTransform = aesAlg.CreateDecryptor(aesAlg.Key, aesAlg.IV)


            ' Create the streams used for decryption.

            Using msDecrypt As New MemoryStream(cipherText)

                Using csDecrypt As New CryptoStream(msDecrypt, decryptor, CryptoStreamMode.Read)

                    Using srDecrypt As New StreamReader(csDecrypt)

                        ' Read the decrypted bytes from the decrypting stream

                        ' and place them in a string.

                        plaintext = srDecrypt.ReadToEnd()

                    End Using

                End Using

            End Using

        Finally

            ' Clear the RijndaelManaged object.

            If Not aesAlg Is Nothing Then

                aesAlg.Clear()

            End If

        End Try

        Return plaintext

    End Function

End Class
