Imports System.Security.Cryptography

''' <summary>
''' Turns a password into the form stored in Users.Password: the Base64 of its SHA-256 hash.
''' Sign-in compares the stored value with the same form of what was typed.
''' </summary>
Public Class Security1

    Public Shared Function Hash_Password(ByVal text As String) As String
        Using sha As SHA256 = SHA256.Create()
            Return Convert.ToBase64String(sha.ComputeHash(System.Text.Encoding.UTF8.GetBytes(text)))
        End Using
    End Function

End Class
