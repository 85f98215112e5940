Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Encrypts the kit settings text for the "_Encrypt.om" copy that Export writes, and decrypts
''' such a copy for Import. The text is AES-encrypted with a key fixed here, the random IV is
''' put in front, and the whole is written as Base64.
''' </summary>
Module omEncryptDecrypt
    Private ReadOnly Key As Byte() = Encoding.ASCII.GetBytes("Kit Relink 12 - OF Manager Lib .")

    Public Function Encrypt(ByVal Text As String) As String
        Using Cipher As Aes = Aes.Create()
            Cipher.Key = Key
            Dim Plain As Byte() = Encoding.UTF8.GetBytes(Text)
            Dim Crypted As Byte() = Cipher.CreateEncryptor().TransformFinalBlock(Plain, 0, Plain.Length)
            Return Convert.ToBase64String(Cipher.IV.Concat(Crypted).ToArray())
        End Using
    End Function

    ''' <summary>
    ''' Returns an empty string for text that is not such a copy, so that Import shows its own
    ''' message instead of throwing.
    ''' </summary>
    Public Function Decrypt(ByVal Text As String) As String
        Try
            Dim Data As Byte() = Convert.FromBase64String(Text)
            Using Cipher As Aes = Aes.Create()
                Cipher.Key = Key
                Cipher.IV = Data.Take(16).ToArray()
                Return Encoding.UTF8.GetString(Cipher.CreateDecryptor().TransformFinalBlock(Data, 16, Data.Length - 16))
            End Using
        Catch ex As FormatException
            Return ""
        Catch ex As CryptographicException
            Return ""
        End Try
    End Function
End Module
