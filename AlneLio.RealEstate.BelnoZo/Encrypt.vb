Public Class Encrypt
    Private key As Byte() = System.Text.Encoding.ASCII.GetBytes("KEY_PLACEHOLDER_24_BYTES")
    Private iv As Byte() = System.Text.Encoding.ASCII.GetBytes("IV_PLACE")

    Public Function Encrypt(ByVal plainText As String) As Byte()
        ' Instantiate a new encoder to convert the string
        ' into a byte array. 
        Dim objEncoding As New System.Text.UTF8Encoding()
        Dim inputInBytes As Byte() = objEncoding.GetBytes( _
            plainText)

        ' Instantiate a new Triple DES Security Service Provider
        Dim desProvider As New System.Security.Cryptography. _
            TripleDESCryptoServiceProvider()

        ' Instantiate a new Data Encryptor from the Triple DES
        ' Security Service Provider 
        Dim objEncryptor As System.Security.Cryptography. _
            ICryptoTransform = desProvider.CreateEncryptor( _
                Key, Iv)

        ' Instantiate a new memory stream
        Dim memStream As New System.IO.MemoryStream()

        ' Instantiate a new encryption stream using the memory
        ' stream and CryptoStream Object 
        Dim encryptStream As New System.Security.Cryptography. _
            CryptoStream( _
                memStream, _
                objEncryptor, _
                System.Security.Cryptography. _
                    CryptoStreamMode.Write)

        ' Write the inputInBytes to the encrypt stream
        encryptStream.Write(inputInBytes, 0, inputInBytes.Length)
        encryptStream.FlushFinalBlock()

        ' The encryptStream object encrypts the contents
        ' of the memStream object
        memStream.Position = 0
        Dim returnValue(CType( _
            memStream.Length - 1, Integer)) _
            As Byte
        memStream.Read(returnValue, 0, CType( _
            memStream.Length, Integer))

        ' Always close the stream to free memory
        encryptStream.Close()
        objEncryptor.Dispose()
        desProvider.Dispose()
        Return returnValue
    End Function

    Public Function Decrypt(ByVal inputInBytes As Byte()) _
       As String

        If inputInBytes.Length = 0 Then Return ""

        ' Instantiate a new encoder to convert the string
        ' into a byte array. 
        Dim objEncoding As New System.Text.UTF8Encoding()

        ' Instantiate a new Triple DES Security Service Provider
        Dim desProvider As New System.Security.Cryptography. _
            TripleDESCryptoServiceProvider()

        ' Instantiate a new Data Encryptor from the Triple DES
        ' Security Service Provider 
        Dim objTransform As System.Security.Cryptography. _
            ICryptoTransform = desProvider.CreateDecryptor( _
                key, iv)

        ' Instantiate a new memory stream
        Dim memStream As New System.IO.MemoryStream()

        ' Instantiate a new encryption stream using the memory
        ' stream and CryptoStream Object 
        Dim decryptStream As New System.Security.Cryptography. _
            CryptoStream( _
                memStream, _
                objTransform, _
                System.Security.Cryptography. _
                    CryptoStreamMode.Write)

        Try
        ' Write the inputInBytes to the encrypt stream
        decryptStream.Write(inputInBytes, 0, inputInBytes.Length)
        decryptStream.FlushFinalBlock()

        ' The encryptStream object encrypts the contents
        ' of the memStream object
        memStream.Position = 0
        Dim returnValue(CType( _
            memStream.Length - 1, Integer)) _
            As Byte
        memStream.Read(returnValue, 0, CType( _
            memStream.Length, Integer))

        ' Always close the stream to free memory
        decryptStream.Close()

        Return New System.Text.UTF8Encoding().GetString(returnValue)
        Finally
            Try
                decryptStream.Dispose()
            Finally
                objTransform.Dispose()
                desProvider.Dispose()
            End Try
        End Try
    End Function
End Class
