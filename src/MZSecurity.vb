Imports System.Security.Cryptography
Imports System.IO
Imports System.Text

''' <summary>
''' Methods come in two pairs: EncryptText and DecryptText read text as ASCII, so characters outside
''' ASCII become '?', while the U pair uses UTF-16. Text must be decrypted by the same pair and key
''' that encrypted it.
''' </summary>
Public Class MZSecurity
    ''' <summary>
    ''' One Rijndael object serves every call, and each call sets Key and Mode on it before building
    ''' its encryptor or decryptor.
    ''' </summary>
    Private Crypto As Rijndael = Rijndael.Create()
    Private MD5 As New MD5CryptoServiceProvider()
    'Compute Simple Hash
    Private Function GetHashCode(ByVal strSource As String) As Byte()
        ' Hashing the key's ASCII bytes always gives 16 bytes, which Rijndael takes as a 128-bit
        ' key, so a key string of any length works.
        Return MD5.ComputeHash(ASCIIEncoding.ASCII.GetBytes(strSource))
    End Function
    'Secure Encrypt Text
    Public Function EncryptText(ByVal TextToEncrypt As String, ByVal Key As String) As String
        'Hash Key
        Crypto.Key = GetHashCode(Key)
        'Set Mode
        Crypto.Mode = CipherMode.ECB
        '---------- Encryption
        Dim toEncrypt As Byte() = ASCIIEncoding.ASCII.GetBytes(TextToEncrypt)
        'Return Encrypt Text
        Return Convert.ToBase64String(Crypto.CreateEncryptor().TransformFinalBlock(toEncrypt, 0, toEncrypt.Length))
    End Function
    'Secure Decrypt Text
    Public Function DecryptText(ByVal EncryptedText As String, ByVal Key As String) As String
        ' Text that is not valid Base64, or a wrong key that usually breaks the padding check,
        ' ends up in the Catch.
        Try
            'Hash Key
            Crypto.Key = GetHashCode(Key)
            'Set Mode
            Crypto.Mode = CipherMode.ECB
            '---------- Decryption
            Dim toDecrypt As Byte() = Convert.FromBase64String(EncryptedText)
            'Return Decrypt Text
            Return ASCIIEncoding.ASCII.GetString(Crypto.CreateDecryptor().TransformFinalBlock(toDecrypt, 0, toDecrypt.Length))
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' With the default PKCS7 padding, 8 characters give 16 UTF-16 bytes, padding adds one full
    ''' block, and the resulting 32 bytes become 44 Base64 characters.
    ''' </summary>
    Public Function EncryptTextU(ByVal TextToEncrypt As String, ByVal Key As String) As String
        'Hash Key
        Crypto.Key = GetHashCode(Key)
        'Set Mode
        Crypto.Mode = CipherMode.ECB
        '---------- Encryption
        Dim toEncrypt As Byte() = UnicodeEncoding.Unicode.GetBytes(TextToEncrypt)
        'Return Encrypt Text
        Return Convert.ToBase64String(Crypto.CreateEncryptor().TransformFinalBlock(toEncrypt, 0, toEncrypt.Length))
    End Function
    Public Function DecryptTextU(ByVal EncryptedText As String, ByVal Key As String) As String
        Try
            'Hash Key
            Crypto.Key = GetHashCode(Key)
            'Set Mode
            Crypto.Mode = CipherMode.ECB
            '---------- Decryption
            Dim toDecrypt As Byte() = Convert.FromBase64String(EncryptedText)
            'Return Decrypt Text
            Return UnicodeEncoding.Unicode.GetString(Crypto.CreateDecryptor().TransformFinalBlock(toDecrypt, 0, toDecrypt.Length))
        Catch ex As Exception
            ' Nothing signals failure, so callers must test for it before using the result.
            Return Nothing
        End Try
    End Function
End Class
