Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Encrypts the stored passwords and the subscription code with TripleDES; the key and the IV are
''' taken from the SHA1 hash of the key text, and the cipher text is written in base64.
''' </summary>
Public Class EnDeCrypt
    Private ReadOnly des As New TripleDESCryptoServiceProvider

    Public Sub New(ByVal chiave As String)
        Dim hash As Byte() = SHA1.Create().ComputeHash(Encoding.Unicode.GetBytes(chiave))
        ReDim Preserve hash(des.KeySize \ 8 - 1)
        des.Key = hash
        des.IV = hash.Take(des.BlockSize \ 8).ToArray()
    End Sub

    Public Function EncryptData(ByVal testo As String) As String
        Dim dati As Byte() = Encoding.Unicode.GetBytes(testo)
        Return Convert.ToBase64String(des.CreateEncryptor().TransformFinalBlock(dati, 0, dati.Length))
    End Function

    Public Function DecryptData(ByVal testo As String) As String
        Dim dati As Byte() = Convert.FromBase64String(testo)
        Return Encoding.Unicode.GetString(des.CreateDecryptor().TransformFinalBlock(dati, 0, dati.Length))
    End Function
End Class
