Imports System.Security.Cryptography

''' <summary>
''' Encrypts whole texts with AES. The key string is stretched with PBKDF2 over a random salt; salt
''' and IV lead the cipher bytes, and the whole is given as Base64 text.
''' </summary>
Public Module ModuleAES

    Private Const SaltSize As Integer = 16
    Private Const Iterations As Integer = 10000

    Public Function Encrypt(ByVal plainText As String, ByVal key As String) As String
        Dim salt(SaltSize - 1) As Byte
        Using rng As RandomNumberGenerator = RandomNumberGenerator.Create()
            rng.GetBytes(salt)
        End Using
        Using aes As Aes = CreateAes(key, salt)
            aes.GenerateIV()
            Using output As New IO.MemoryStream
                output.Write(salt, 0, salt.Length)
                output.Write(aes.IV, 0, aes.IV.Length)
                Using crypto As New CryptoStream(output, aes.CreateEncryptor(), CryptoStreamMode.Write)
                    Dim plainBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(plainText)
                    crypto.Write(plainBytes, 0, plainBytes.Length)
                    crypto.FlushFinalBlock()
                    Return Convert.ToBase64String(output.ToArray())
                End Using
            End Using
        End Using
    End Function

    ''' <summary>
    ''' A wrong key fails on the padding check with a CryptographicException, or, rarely, gives bytes
    ''' that are not the original text.
    ''' </summary>
    Public Function Decrypt(ByVal cipherText As String, ByVal key As String) As String
        Dim allBytes As Byte() = Convert.FromBase64String(cipherText)
        Dim salt(SaltSize - 1) As Byte
        Array.Copy(allBytes, 0, salt, 0, SaltSize)
        Using aes As Aes = CreateAes(key, salt)
            Dim iv(aes.BlockSize \ 8 - 1) As Byte
            Array.Copy(allBytes, SaltSize, iv, 0, iv.Length)
            aes.IV = iv
            Dim offset As Integer = SaltSize + iv.Length
            Using crypto As New CryptoStream(New IO.MemoryStream(allBytes, offset, allBytes.Length - offset), aes.CreateDecryptor(), CryptoStreamMode.Read)
                Using reader As New IO.StreamReader(crypto, System.Text.Encoding.UTF8)
                    Return reader.ReadToEnd()
                End Using
            End Using
        End Using
    End Function

    Private Function CreateAes(ByVal key As String, ByVal salt As Byte()) As Aes
        Dim aes As Aes = Aes.Create()
        Using derive As New Rfc2898DeriveBytes(key, salt, Iterations)
            aes.Key = derive.GetBytes(32)
        End Using
        Return aes
    End Function

End Module
