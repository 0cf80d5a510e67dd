Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Rijndael (AES) encryption of short texts such as the signing password kept in settings.xml.
''' The key is derived from the pass phrase, salt, hash name and iteration count, keySize bits
''' long; initVector (16 characters) is the IV. Encrypt returns Base64 text.
''' </summary>
Public Class RijndaelSimple

    Public Shared Function Encrypt(ByVal plainText As String, ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, ByVal passwordIterations As Integer, ByVal initVector As String, ByVal keySize As Integer) As String
        Dim data() As Byte = Encoding.UTF8.GetBytes(plainText)
        Using transform As ICryptoTransform = CreateCipher(passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize).CreateEncryptor()
            Return Convert.ToBase64String(transform.TransformFinalBlock(data, 0, data.Length))
        End Using
    End Function

    Public Shared Function Decrypt(ByVal cipherText As String, ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, ByVal passwordIterations As Integer, ByVal initVector As String, ByVal keySize As Integer) As String
        Dim data() As Byte = Convert.FromBase64String(cipherText)
        Using transform As ICryptoTransform = CreateCipher(passPhrase, saltValue, hashAlgorithm, passwordIterations, initVector, keySize).CreateDecryptor()
            Return Encoding.UTF8.GetString(transform.TransformFinalBlock(data, 0, data.Length))
        End Using
    End Function

    Private Shared Function CreateCipher(ByVal passPhrase As String, ByVal saltValue As String, ByVal hashAlgorithm As String, ByVal passwordIterations As Integer, ByVal initVector As String, ByVal keySize As Integer) As RijndaelManaged
        Dim keyBytes As New PasswordDeriveBytes(passPhrase, Encoding.ASCII.GetBytes(saltValue), hashAlgorithm, passwordIterations)
        Dim cipher As New RijndaelManaged()
        cipher.Mode = CipherMode.CBC
        cipher.Key = keyBytes.GetBytes(keySize \ 8)
        cipher.IV = Encoding.ASCII.GetBytes(initVector)
        Return cipher
    End Function

End Class
