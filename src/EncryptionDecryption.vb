Imports System.Security.Cryptography
Imports System.Text
Public Class EncryptionDecryption
    ' Use a secure way to store and retrieve these in production
    Private Shared ReadOnly Key As Byte() = System.Text.Encoding.UTF8.GetBytes("12345678ABCDEFGH") ' Must be 16 chars
    ''' <summary>
    ''' The IV length must equal the 8-byte Triple DES block size; both methods share this fixed Key
    ''' and IV, so the same input always gives the same ciphertext.
    ''' </summary>
    Private Shared ReadOnly IV As Byte() = System.Text.Encoding.UTF8.GetBytes("ABCDEFGH") ' Must be 8 chars

    ' Encrypt the input text using Triple DES CBC with PKCS7 padding
    Public Shared Function EncryptText(input As String) As String
        ' Any failure returns text starting with "Error: " instead of throwing, so callers get a
        ' string either way.
        Try
            Using tripleDes As New TripleDESCryptoServiceProvider()
                tripleDes.Key = Key
                tripleDes.IV = IV
                tripleDes.Mode = CipherMode.CBC
                tripleDes.Padding = PaddingMode.PKCS7

                Dim data As Byte() = System.Text.Encoding.UTF8.GetBytes(input)
                Using encryptor As ICryptoTransform = tripleDes.CreateEncryptor()

                    ' PKCS7 always pads to the next multiple of 8 bytes: a 5-byte input becomes 8
                    ' bytes and 12 Base64 characters, while an 8-byte input gains a full block and
                    ' becomes 16 bytes.
                    Dim encryptedData As Byte() = encryptor.TransformFinalBlock(data, 0, data.Length)

                    Return Convert.ToBase64String(encryptedData) ' Return as base64 string
                End Using
            End Using
        Catch ex As Exception
            Return "Error: " & ex.Message
        End Try
    End Function

    Public Shared Function DecryptText(input As String) As String
        Try
            Using tripleDes As New TripleDESCryptoServiceProvider()
                tripleDes.Key = Key
                tripleDes.IV = IV
                tripleDes.Mode = CipherMode.CBC
                tripleDes.Padding = PaddingMode.PKCS7

                ' Invalid Base64 throws here, and a length that is not a multiple of 8 or bad
                ' padding throws in TransformFinalBlock; both land in the Catch below.
                Dim encryptedData As Byte() = Convert.FromBase64String(input)
                Using decryptor As ICryptoTransform = tripleDes.CreateDecryptor()

                    Dim decryptedData As Byte() = decryptor.TransformFinalBlock(encryptedData, 0, encryptedData.Length)

                    Return System.Text.Encoding.UTF8.GetString(decryptedData)
                End Using
            End Using
        Catch ex As Exception
            Return "Error: " & ex.Message
        End Try
    End Function
End Class
