''' <summary>
''' The cipher of Secure.enc, of the master password inside it and of the records that a transfer
''' carries: AES with a key hashed from Key, or from the program's own key when Key is "". Each
''' text gets a new IV, which leads the Base64 text out.
''' </summary>
Module Tools

    Private Const ProgramKey As String = "IPKeeper Secure File"

    Public Function Encrypt(ByVal Text As String, ByVal Key As String) As String
        Dim Cipher As Aes = MakeCipher(Key)
        Dim Plain() As Byte = Encoding.UTF8.GetBytes(Text)
        Dim Sealed() As Byte = Cipher.CreateEncryptor().TransformFinalBlock(Plain, 0, Plain.Length)
        Dim Result(Cipher.IV.Length + Sealed.Length - 1) As Byte

        Cipher.IV.CopyTo(Result, 0)
        Sealed.CopyTo(Result, Cipher.IV.Length)
        Return Convert.ToBase64String(Result)
    End Function

    Public Function Decrypt(ByVal Text As String, ByVal Key As String) As String
        Dim Cipher As Aes = MakeCipher(Key)
        Dim Data() As Byte = Convert.FromBase64String(Text)
        Dim IV(Cipher.IV.Length - 1) As Byte

        Array.Copy(Data, IV, IV.Length)
        Cipher.IV = IV
        Dim Plain() As Byte = Cipher.CreateDecryptor().TransformFinalBlock(Data, IV.Length, Data.Length - IV.Length)
        Return Encoding.UTF8.GetString(Plain)
    End Function

    Private Function MakeCipher(ByVal Key As String) As Aes
        Dim Cipher As Aes = Aes.Create()

        If Key = "" Then Key = ProgramKey
        Cipher.Key = SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes(Key))
        Return Cipher
    End Function

End Module
