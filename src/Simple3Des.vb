Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Encrypts and decrypts the mail password of the station file with Triple DES. Key and IV are
''' taken from a SHA-1 hash of the key string; the cipher text is Base64, so it fits into the
''' ";"-separated mail line.
''' </summary>
Public NotInheritable Class Simple3Des
    Private ReadOnly TripleDes As New TripleDESCryptoServiceProvider

    Public Sub New(ByVal key As String)
        TripleDes.Key = KeyHash(key, TripleDes.KeySize \ 8)
        TripleDes.IV = KeyHash(key & "IV", TripleDes.BlockSize \ 8)
    End Sub

    Private Shared Function KeyHash(ByVal key As String, ByVal length As Integer) As Byte()
        Dim hash As Byte() = New SHA1CryptoServiceProvider().ComputeHash(Encoding.Unicode.GetBytes(key))
        ReDim Preserve hash(length - 1)
        Return hash
    End Function

    Public Function EncryptData(ByVal plaintext As String) As String
        Dim data As Byte() = Encoding.Unicode.GetBytes(plaintext)
        Return Convert.ToBase64String(TripleDes.CreateEncryptor().TransformFinalBlock(data, 0, data.Length))
    End Function

    Public Function DecryptData(ByVal encryptedtext As String) As String
        Dim data As Byte() = Convert.FromBase64String(encryptedtext)
        Return Encoding.Unicode.GetString(TripleDes.CreateDecryptor().TransformFinalBlock(data, 0, data.Length))
    End Function
End Class
