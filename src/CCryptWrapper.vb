Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Holds one TripleDES provider whose key comes from the constructor's password, so text only
''' decrypts with an instance built from the same password.
''' </summary>
Public NotInheritable Class CCryptWrapper
    Private TripleDes As TripleDESCryptoServiceProvider

    ''' <summary>
    ''' Hashes the UTF-16 bytes of key with SHA-1, which gives 20 bytes, and resizes the result to
    ''' length bytes. For the 8-byte IV the hash is cut short; for a 24-byte key ReDim Preserve
    ''' keeps all 20 bytes and appends 4 zero bytes.
    ''' </summary>
    Private Function TruncateHash(ByVal key As String, ByVal length As Integer) As Byte()
        Dim sha1 As New SHA1CryptoServiceProvider
        Dim keyBytes() As Byte = Encoding.Unicode.GetBytes(key)
        Dim hash() As Byte = sha1.ComputeHash(keyBytes)
        ReDim Preserve hash(length - 1)
        Return hash
    End Function

    Public Sub New(ByVal key As String)
        TripleDes = New TripleDESCryptoServiceProvider
        TripleDes.Key = TruncateHash(key, TripleDes.KeySize \ 8)
        ' The IV does not depend on the password, so every instance shares it, and TestDecoding
        ' needs only the password to read what TestEncoding wrote.
        TripleDes.IV = TruncateHash("", TripleDes.BlockSize \ 8)
    End Sub

    Public Function EncryptData(ByVal plaintext As String) As String
        Dim plainBytes() As Byte = Encoding.Unicode.GetBytes(plaintext)
        Dim ms As New MemoryStream
        Dim encStream As New CryptoStream(ms, TripleDes.CreateEncryptor(), CryptoStreamMode.Write)
        encStream.Write(plainBytes, 0, plainBytes.Length)
        ' FlushFinalBlock pads and writes the last block; without it ms would lack the final
        ' bytes.
        encStream.FlushFinalBlock()
        Return Convert.ToBase64String(ms.ToArray)
    End Function

    Public Function DecryptData(ByVal encryptedtext As String) As String
        ' The credentials the start decrypts are not in this source: empty stays empty.
        If encryptedtext = "" Then Return ""
        Dim encryptedBytes() As Byte = Convert.FromBase64String(encryptedtext)
        Dim ms As New MemoryStream
        Dim decStream As New CryptoStream(ms, TripleDes.CreateDecryptor(), CryptoStreamMode.Write)
        decStream.Write(encryptedBytes, 0, encryptedBytes.Length)
        ' A wrong password usually fails the padding check here with a CryptographicException,
        ' which TestDecoding catches.
        decStream.FlushFinalBlock()
        Return Encoding.Unicode.GetString(ms.ToArray)
    End Function

    Public Sub TestEncoding()
        Dim plainText As String = InputBox("Enter the plain text:")
        Dim password As String = InputBox("Enter the password:")
        Dim wrapper As New CCryptWrapper(password)
        Dim cipherText As String = wrapper.EncryptData(plainText)
        MsgBox("The cipher text is: " + cipherText)
        My.Computer.FileSystem.WriteAllText(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\cipherText.txt", cipherText, False)
    End Sub

    Public Sub TestDecoding()
        Dim cipherText As String = My.Computer.FileSystem.ReadAllText(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\cipherText.txt")
        Dim password As String = InputBox("Enter the password:")
        Dim wrapper As New CCryptWrapper(password)
        Try
            Dim plainText As String = wrapper.DecryptData(cipherText)
            MsgBox("The plain text is: " + plainText)
        Catch ex As CryptographicException
            MsgBox("The data could not be decrypted with the password.")
        End Try
    End Sub
End Class
