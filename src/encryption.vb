' The snippets' file format: UTF-8 text encrypted with RC2 under the MD5 hash of the key string, as Base64.
Module encryption
    Private Function RC2_Provider(key As String) As RC2CryptoServiceProvider
        Dim RC2 As New RC2CryptoServiceProvider
        Using md5 As New MD5CryptoServiceProvider
            RC2.Key = md5.ComputeHash(System.Text.Encoding.UTF8.GetBytes(key))
        End Using
        RC2.Mode = CipherMode.ECB
        Return RC2
    End Function

    Public Function RC2_Encrypt(input As String, key As String) As String
        Using RC2 = RC2_Provider(key), encryptor = RC2.CreateEncryptor()
            Dim buffer As Byte() = System.Text.Encoding.UTF8.GetBytes(input)
            Return Convert.ToBase64String(encryptor.TransformFinalBlock(buffer, 0, buffer.Length))
        End Using
    End Function

    Public Function RC2_Decrypt(input As String, key As String) As String
        Using RC2 = RC2_Provider(key), decryptor = RC2.CreateDecryptor()
            Dim buffer As Byte() = Convert.FromBase64String(input)
            Return System.Text.Encoding.UTF8.GetString(decryptor.TransformFinalBlock(buffer, 0, buffer.Length))
        End Using
    End Function

    ' The Pastebin password in the settings file: protected for the current user (DPAPI), as Base64.
    Public Function DPAPI_Protect(input As String) As String
        Return Convert.ToBase64String(ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(input), Nothing, DataProtectionScope.CurrentUser))
    End Function

    ' A value that it can't unprotect is one saved in plain text before, and is read as it stands.
    Public Function DPAPI_Unprotect(input As String) As String
        Try
            Return System.Text.Encoding.UTF8.GetString(ProtectedData.Unprotect(Convert.FromBase64String(input), Nothing, DataProtectionScope.CurrentUser))
        Catch ex As Exception
            Return input
        End Try
    End Function
End Module
