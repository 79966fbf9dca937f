Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Reversible encryption of the stored user passwords and the trial counters. The same text always
''' gives the same cipher text, so a stored value can be compared with a fresh one.
''' </summary>
Public Class HMS_Security
    Private Shared ReadOnly KeyBytes As Byte() = New Rfc2898DeriveBytes("HMS_Security", Encoding.UTF8.GetBytes("HMSLibrary"), 1000).GetBytes(48)

    Public Function setEncrypt(value As String) As String
        If String.IsNullOrEmpty(value) Then Return String.Empty
        Dim plain As Byte() = Encoding.UTF8.GetBytes(value)
        Using crypto = CreateAlgorithm().CreateEncryptor()
            Return Convert.ToBase64String(crypto.TransformFinalBlock(plain, 0, plain.Length))
        End Using
    End Function

    Public Function setDecrypt(value As String) As String
        If String.IsNullOrEmpty(value) Then Return String.Empty
        Dim cipher As Byte() = Convert.FromBase64String(value)
        Using crypto = CreateAlgorithm().CreateDecryptor()
            Return Encoding.UTF8.GetString(crypto.TransformFinalBlock(cipher, 0, cipher.Length))
        End Using
    End Function

    Private Shared Function CreateAlgorithm() As Aes
        Dim algorithm As Aes = Aes.Create()
        algorithm.Key = KeyBytes.Take(32).ToArray()
        algorithm.IV = KeyBytes.Skip(32).ToArray()
        Return algorithm
    End Function
End Class
