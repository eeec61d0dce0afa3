' Stand-in for the outside password component that Login_Click creates with CreateObject and calls
' late-bound. It carries the ProgId that the call asks for (the StringDecoder stand-in's value).
' Szyfruj encrypts the typed operator password deterministically; SzyfrySaRowne says whether that
' encrypted form matches the value stored in the database.
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.Text

<ComVisible(True), ProgId("뎃덷")>
Public Class PasswordComponent
    Public Function Szyfruj(text As String) As String
        Using cipher = Aes.Create(), sha = SHA256.Create()
            cipher.Key = sha.ComputeHash(Encoding.UTF8.GetBytes(NameOf(PasswordComponent)))
            cipher.IV = New Byte(15) {}
            Dim plain = Encoding.UTF8.GetBytes(text)
            Return Convert.ToBase64String(cipher.CreateEncryptor().TransformFinalBlock(plain, 0, plain.Length))
        End Using
    End Function

    Public Function SzyfrySaRowne(encrypted As String, stored As Object) As Boolean
        Return String.Equals(encrypted, Convert.ToString(stored), StringComparison.Ordinal)
    End Function
End Class
