Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' TripleDES with the key and IV taken from the SHA-256 hash of the key text; the encrypted text
''' is Base64.
''' </summary>
Public NotInheritable Class Simple3Des
    Private ReadOnly TripleDes As New TripleDESCryptoServiceProvider

    Public Sub New(ByVal key As String)
        Dim hash As Byte() = SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes(key))
        ' Bytes 0 to 23 make the key, 24 to 31 the IV.
        TripleDes.Key = hash.Take(24).ToArray()
        TripleDes.IV = hash.Skip(24).ToArray()
    End Sub

    Public Function EncryptData(ByVal plaintext As String) As String
        Dim data As Byte() = Encoding.UTF8.GetBytes(plaintext)
        Return Convert.ToBase64String(TripleDes.CreateEncryptor().TransformFinalBlock(data, 0, data.Length))
    End Function

    ''' <summary>
    ''' Gives "" for text that is not Base64 or does not decrypt with this key.
    ''' </summary>
    Public Function DecryptData(ByVal encryptedtext As String) As String
        Try
            Dim data As Byte() = Convert.FromBase64String(encryptedtext)
            Return Encoding.UTF8.GetString(TripleDes.CreateDecryptor().TransformFinalBlock(data, 0, data.Length))
        Catch ex As Exception
            Return ""
        End Try
    End Function
End Class
