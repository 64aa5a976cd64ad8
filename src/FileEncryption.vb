''' <summary>
''' Decrypts a file written as a 16-byte salt followed by AES-CBC data, whose key and IV are
''' derived from the password with Rfc2898DeriveBytes.
''' </summary>
Public Class FileEncryption

    Public Shared Sub DecryptFile(ByVal inFile As String, ByVal outFile As String, ByVal password As String)
        Dim Data() As Byte = System.IO.File.ReadAllBytes(inFile)
        ' The first 16 bytes are the salt; a file shorter than that throws.
        Using Key As New System.Security.Cryptography.Rfc2898DeriveBytes(password, Data.Take(16).ToArray()),
              Aes As System.Security.Cryptography.Aes = System.Security.Cryptography.Aes.Create()
            Aes.Key = Key.GetBytes(32)
            Aes.IV = Key.GetBytes(16)
            ' Decrypted whole before anything is written, so a file that is not encrypted with
            ' this password throws and leaves no outFile.
            System.IO.File.WriteAllBytes(outFile, Aes.CreateDecryptor().TransformFinalBlock(Data, 16, Data.Length - 16))
        End Using
    End Sub

End Class
