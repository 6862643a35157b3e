Option Explicit On 

Imports System.IO
Public Class FileCryptor
    ' This Sub and the following function are from the Microsoft support site
    ' http://support.microsoft.com/kb/307010
    ' The comments stating that keys and ivs need to be renewed
    ' do not apply since we do not use these to crypt the users information but 
    ' just to make sure that the tax related information is not next to impossible
    ' to change. Our UserName and Company Name are not encrypted on tha user side.
    ' they are encrypted with another methode and located in EX2.DLL.
    Private key() As Byte = {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16}

    'iv (initialization vector) is required to ensure that the encryption algorithm generate randomized ciphertext.
    'This means that the ciphertext will be different even if multiple pieces of plaintext are identical.
    Private iv() As Byte = {1, 2, 3, 4, 5, 6, 7, 8}

    Protected Friend Sub EncryptAndWriteStringToFile(ByVal strData As String, ByVal strFile As String)
        'This is a public Sub that a programmer would call to encrypt a string and write the string to a file.
        ' a key and IV need to be declared before the encrypt and decrypt sub will work.

        Dim objCryptor As New FileCryptor
        Dim ByteArray As Byte()

        ByteArray = objCryptor.Encrypt(strData)

        Dim fs2 As New System.IO.FileStream(strFile, System.IO.FileMode.Truncate)
        fs2.Write(ByteArray, 0, ByteArray.Length)
        fs2.Flush()
        fs2.Close()

    End Sub

    Protected Friend Function DecryptAndReadStringFromFile(ByVal strFile As String) As String
        'This is a public Function that a programmer would call to read a file and decrypt its contents into a string.
        ' a key and IV need to be declared before the encrypt and decrypt sub will work.

        Dim objCryptor As New FileCryptor
        Dim FileAtEnd As String
        Dim Bytes(1999) As Byte


        Dim fs3 As New System.IO.FileStream(strFile, IO.FileMode.Open)
        ReDim Bytes(CInt(fs3.Length) - 1)
        fs3.Read(Bytes, 0, Bytes.Length)
        fs3.Close()

        FileAtEnd = objCryptor.Decrypt(Bytes)

        Return FileAtEnd

    End Function

    Private Function Encrypt(ByVal plainText As String) As Byte()
        ' the Random Access Memory version

        Dim plainTextByte() As Byte
        Dim ByteArray() As Byte

        Dim objUTF8 As New System.Text.UTF8Encoding
        ' this is where we convert the original string into a Byte array using out key and iv
        plainTextByte = objUTF8.GetBytes(plainText)
        Dim objTripleDes As New System.Security.Cryptography.TripleDESCryptoServiceProvider
        Dim objTransform As System.Security.Cryptography.ICryptoTransform = objTripleDes.CreateEncryptor(key, iv)
        Dim memStream As New System.IO.MemoryStream
        Dim crpStream As New System.Security.Cryptography.CryptoStream(memStream, objTransform, System.Security.Cryptography.CryptoStreamMode.Write)
        crpStream.Write(plainTextByte, 0, plainTextByte.Length)
        crpStream.FlushFinalBlock()
        memStream.Position = 0
        ReDim ByteArray(CType(memStream.Length - 1, Integer))
        memStream.Read(ByteArray, 0, CInt(memStream.Length))

        crpStream.Close()
        Return ByteArray

    End Function

    Private Function Decrypt(ByVal inputInBytes() As Byte) As String

        Dim outputInBytes() As Byte
        Dim objUTF8 As New System.Text.UTF8Encoding
        Dim objtriplDes As New System.Security.Cryptography.TripleDESCryptoServiceProvider
        Dim transform As System.Security.Cryptography.ICryptoTransform = objtriplDes.CreateDecryptor(key, iv)
        Dim memStream As New System.IO.MemoryStream
        Dim crpStream As New System.Security.Cryptography.CryptoStream(memStream, transform, System.Security.Cryptography.CryptoStreamMode.Write)
        crpStream.Write(inputInBytes, 0, inputInBytes.Length)
        crpStream.FlushFinalBlock()
        memStream.Position = 0
        ReDim outputInBytes(CType(memStream.Length - 1, Integer))
        memStream.Read(outputInBytes, 0, CInt(memStream.Length))
        crpStream.Close()

        Dim outPutTemp As New System.Text.UTF8Encoding

        Return outPutTemp.GetString(outputInBytes)

    End Function


End Class
