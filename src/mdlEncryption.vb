Imports System.IO
Imports System.Security.Cryptography
Imports System.Text


Module mdlEncryption
    ' For security reasons, Symmetric Algorithms Key and Initialization Vector
    ' should be set by the user.  You can initialize the key via a hard coded constant 
    ' or via Win32 CryptAPI or Win32 Registry API
    ' In this example, they are hard-coded constants. 
    '
    ' Key must be 64, 128, 192 bits ( 8, 16 and 24 bytes, respectively) in length,
    ' For TripleDES, Key cannot equal zero and must be different from the IV. 
    ' One half of the Key must not be equal to the other half of the Key.
    ' Key cannot be the complement of its complement).  In addition, Key cannot be 
    ' any member of the set of "Weak" and "Semi-Weak" Keys

    ' IV must be 64 bits (8 bytes) in length

    Private ByteConverter As New ASCIIEncoding() ' Define our Ascii encoding
    Private mCSP As System.Security.Cryptography.SymmetricAlgorithm ' declare our SymmetricAlgorithm Engine
    ' Set our 64-bit (8 Bytes) Encryption Key ) 
    ' This will be your unique client-specific Private key for proprietary algorithms (possibly hard-coded)
    Private mCSPKey As Byte() = ByteConverter.GetBytes("Key8Byte")
    ' This is one way of setting, up to the client/user to create their initialization vector
    ' This overload says that the first 8 bytes of the password string passed in
    ' will be converted to a byte array and used
    Private mCSPIV As Byte() = ByteConverter.GetBytes("IvBytes8")


#Region "DES"
    Public Function DESEncryptString(ByVal strData As String) As String

        ' Return the Encrypted Data as a string
        Dim Encrypted As String = ""

        Try

            ' Set the Crypto Engine to be used
            mCSP = SetEnc(False)

            ' Set the Key and the Init Vector (IV) Byte arrays
            mCSP.Key = mCSPKey
            mCSP.IV = mCSPIV

            ' Setup our Encryptor based on our Crypto Engine
            Dim ct As ICryptoTransform = mCSP.CreateEncryptor(mCSP.Key, mCSP.IV)

            ' Since the output of encryption is essentially BINARY (non-displayable)
            ' need to Convert Binary to or from a printable string (like ASCII character set)
            ' The solution to this problem is to "Base64 Encode" the binary data.
            ' To do this we need to first load the string into a buffer.  
            ' We do this using a MemoryStream object.
            Dim ms As New MemoryStream()

            ' Setup a Crypto Stream to transform the input data
            Dim cs As New CryptoStream(ms, ct, CryptoStreamMode.Write)

            ' Convert the string to the byte array that will be encrypted and
            ' write the bytes into the CryptoStream
            Dim byt() As Byte = Encoding.UTF8.GetBytes(strData)
            cs.Write(byt, 0, byt.Length)

            ' Flush blocks and dispose input stream object
            cs.FlushFinalBlock()
            cs.Close()
            ' Convert the Memory Stream to a Base64 String
            Encrypted = Convert.ToBase64String(ms.ToArray())

        Catch ex As Exception
            ' An error occurred, return an empty string
        End Try

        ' Return the encrypted data
        Return Encrypted

    End Function

    Public Function DESDecryptString(ByVal strData As String) As String

        ' Return the Decrpyted Data as a string
        Dim Decrypted As String = ""

        Try
            ' Set the Crypto Engine to be used
            mCSP = SetEnc(False)

            ' Set the Key and the Init Vector (IV) Byte arrays
            mCSP.Key = mCSPKey
            mCSP.IV = mCSPIV

            Dim ct As ICryptoTransform = mCSP.CreateDecryptor(mCSP.Key, mCSP.IV)

            ' Convert the encrypted data (which is Base64 encoded) 
            ' to a byte array that will be decrypted
            Dim byt() As Byte = Convert.FromBase64String(strData)

            Dim ms As New MemoryStream()
            Dim cs As New CryptoStream(ms, ct, CryptoStreamMode.Write)

            ' Write the bytes from our encrypted data into the CryptoStream
            cs.Write(byt, 0, byt.Length)

            ' Flush final blocks and close the stream
            ' Be sure to add the FlushFinalBlock() method call - 
            ' otherwise the output stream may not get flushed
            ' and you will end up with only a partial decrypted string
            cs.FlushFinalBlock()
            cs.Close()

            ' Convert the UTF8-encoded decrypted data byte array back to a string
            Decrypted = Encoding.UTF8.GetString(ms.ToArray())

        Catch ex As Exception
            ' An error occurred, return an empty string
        End Try

        ' Return the decrypted data
        Return Decrypted

    End Function

    ' Set Library for DES Encryption
    Private Function SetEnc(ByVal blnTripleDES As Boolean) As System.Security.Cryptography.SymmetricAlgorithm
        Try
            If blnTripleDES = False Then
                SetEnc = New System.Security.Cryptography.DESCryptoServiceProvider ' 8 bytes
            Else
                SetEnc = New System.Security.Cryptography.TripleDESCryptoServiceProvider
            End If
        Catch ex As Exception
            ' Try DES - if both TripleDES and DES installed crypto libraries fail
            ' then assume that user is having strange installation problems or is
            ' deliberately trying to crash this code - all efforts to
            ' create a crypto engine session this should fail!
            SetEnc = New System.Security.Cryptography.DESCryptoServiceProvider
        End Try
    End Function
#End Region

#Region "RSA"
    Private mRSA As New RSACryptoServiceProvider() ' key pair shared by RSAEncrypt and RSADecrypt

    Public Function RSAEncrypt(ByVal strData As String) As String
        ' convert string to a byte array to be encrypted
        Try
            Dim ByteConverter As New ASCIIEncoding()
            Dim Data() As Byte = ByteConverter.GetBytes(strData)
            Dim BTarget() As Byte
            BTarget = mRSA.Encrypt(Data, False)
            RSAEncrypt = Convert.ToBase64String(BTarget)
        Catch ex As Exception
        End Try

        Return RSAEncrypt
    End Function

    Public Function RSADecrypt(ByVal strData As String) As String
        ' Convert string to a byte array to be decrypted
        Try
            Dim ByteConverter2 As New ASCIIEncoding()
            Dim Data() As Byte = Convert.FromBase64String(strData)
            Dim BSource() As Byte

            BSource = mRSA.Decrypt(Data, False)
            RSADecrypt = ByteConverter2.GetString(BSource)

        Catch ex As Exception
        End Try

        Return RSADecrypt
    End Function
#End Region

End Module
