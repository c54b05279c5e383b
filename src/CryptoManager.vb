' Encrypts strings with AES in CBC mode with PKCS7 padding, returning Base64, and reverses that.
' Both methods build the key and IV from the same two shared fields, so a value decrypts only
' while those fields are unchanged. Encrypt lets exceptions propagate, while Decrypt turns any
' failure into a message box and an empty string.
Imports System.Security.Cryptography
Imports System.Text

Public Class CryptoManager
    ''' <summary>
    ''' Key and IV are the UTF-8 bytes of these strings. The key must encode to 16, 24 or 32 bytes
    ''' and the IV to 16, or assigning Aes.Key or Aes.IV throws.
    ''' </summary>
    Private Shared ReadOnly secretKey As String = "REPLACE_WITH_32_CHAR_SECRET_KEY!"
    Private Shared ReadOnly ivString As String = "1234567890ABCDEF"

    Public Shared Function Encrypt(ByVal text As String) As String
        Dim keyBytes As Byte() = Encoding.UTF8.GetBytes(secretKey)
        Dim ivBytes As Byte() = Encoding.UTF8.GetBytes(ivString)
        Dim textBytes As Byte() = Encoding.UTF8.GetBytes(text)

        Using aes As Aes = Aes.Create()
            aes.Key = keyBytes
            aes.IV = ivBytes
            aes.Mode = CipherMode.CBC
            aes.Padding = PaddingMode.PKCS7

            Using encryptor As ICryptoTransform = aes.CreateEncryptor()
                ' PKCS7 always adds padding: 5 input bytes become one 16-byte block (24 Base64
                ' characters), and 16 input bytes become 32.
                Dim encryptedBytes As Byte() = encryptor.TransformFinalBlock(textBytes, 0, textBytes.Length)
                Return Convert.ToBase64String(encryptedBytes)
            End Using
        End Using
    End Function

    Public Shared Function Decrypt(ByVal encryptedText As String) As String
        Try
        Dim keyBytes As Byte() = Encoding.UTF8.GetBytes(secretKey)
        Dim ivBytes As Byte() = Encoding.UTF8.GetBytes(ivString)
        Dim encryptedBytes As Byte() = Convert.FromBase64String(encryptedText)

        Using aes As Aes = Aes.Create()
            aes.Key = keyBytes
            aes.IV = ivBytes
            aes.Mode = CipherMode.CBC
            aes.Padding = PaddingMode.PKCS7

            Using decryptor As ICryptoTransform = aes.CreateDecryptor()
                Dim decryptedBytes As Byte() = decryptor.TransformFinalBlock(encryptedBytes, 0, encryptedBytes.Length)
                Return Encoding.UTF8.GetString(decryptedBytes)
            End Using
        End Using
        Catch ex As Exception
            ' A failed decrypt returns an empty string, the same value Decrypt returns for the
            ' output of Encrypt(""), so callers cannot tell the two apart.
            MessageBox.Show("Errore nella funzion di decriptazione API KEY: " & vbCrLf & ex.Message)

            Return ""
        End Try
    End Function
End Class
