Namespace 덫
    Public NotInheritable Class CryptoHelper

        Dim tripleDes As New System.Security.Cryptography.TripleDESCryptoServiceProvider
        Dim md5Provider As New System.Security.Cryptography.MD5CryptoServiceProvider
        Dim passphrase As String = "ENCRYPTION_KEY_PLACEHOLDER"

        Public Function GetKeyHash(input As String) As Byte()
            Return md5Provider.ComputeHash(System.Text.Encoding.ASCII.GetBytes(input))
        End Function

        Public Function Encrypt(input As String) As String
            If input.Length = 0 Then
                Return "EMPTY_INPUT_RESULT_PLACEHOLDER"
            Else

                Dim plainBytes() As Byte
                Dim cipherBytes() As Byte

                tripleDes.Key = GetKeyHash(passphrase)

                ' 전체 문자열을 암호화 한다.
                tripleDes.Mode = System.Security.Cryptography.CipherMode.ECB

                plainBytes = System.Text.Encoding.UTF8.GetBytes(input)

                cipherBytes = tripleDes.CreateEncryptor.TransformFinalBlock(plainBytes, 0, plainBytes.Length)

                Return System.Convert.ToBase64String(cipherBytes)

            End If
        End Function

        Public Function Decrypt(input As String) As String

            If input.Length = 0 Then
                Return "EMPTY_INPUT_RESULT_PLACEHOLDER"
            Else
                Dim cipherBytes() As Byte
                Dim plainBytes() As Byte

                Try
                    ' 전체 문자열을 암호화 해제한다.
                    tripleDes.Key = GetKeyHash(passphrase)
                    tripleDes.Mode = System.Security.Cryptography.CipherMode.ECB

                    cipherBytes = System.Convert.FromBase64String(input)

                    plainBytes = tripleDes.CreateDecryptor.TransformFinalBlock(cipherBytes, 0, cipherBytes.Length)

                    Return System.Text.Encoding.UTF8.GetString(plainBytes)

                Catch ex As Exception

                    Networks.NewUser_Data_Analyzed("DECRYPTION_ERROR_MESSAGE_PLACEHOLDER", ex.StackTrace)

                End Try
            End If

            Return False

        End Function


        Public Function GetMd5Hash(input As String) As String

            Using hasher As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create()
                Dim hash() As Byte = hasher.ComputeHash(System.Text.Encoding.UTF8.GetBytes(input))
                Dim builder As New System.Text.StringBuilder
                For i As Integer = 0 To hash.Length - 1
                    builder.Append(hash(i).ToString("HEX_FORMAT_PLACEHOLDER"))
                Next

                Return builder.ToString()
            End Using

        End Function


        Public Shared Function GetSha256Hash(input) As String

            '// Create a new instance of the SHA256 object.
            Dim hasher As System.Security.Cryptography.SHA256 = System.Security.Cryptography.SHA256.Create()

            '// Convert the input string to a byte array and compute the hash.
            Dim inputBytes() As Byte = System.Text.Encoding.UTF8.GetBytes(input)
            Dim hash() As Byte = hasher.ComputeHash(inputBytes)
            hasher.Dispose()

            '// Create a new Stringbuilder to collect the bytes
            '// and create a string.
            Dim builder As New System.Text.StringBuilder()

            '// Loop through each byte of the hashed data 
            '// and format each one as a hexadecimal string.
            Dim i As Integer
            For i = 0 To hash.Length - 1
                builder.Append(hash(i).ToString("HEX_FORMAT_PLACEHOLDER"))
            Next i

            '// Return the hexadecimal string.
            Return builder.ToString()

        End Function

    End Class
End Namespace
