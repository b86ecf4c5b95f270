''' <summary>
''' One-way hashing of passwords and codes: EncryptMD5 gives the MD5 of a string as lower-case hex,
''' the form stored in Worker.Passord.
''' </summary>
Class oEncrypt
    Public Shared Function EncryptMD5(ByVal Tekst As String) As String
        Dim Hash() As Byte = System.Security.Cryptography.MD5.Create().ComputeHash(System.Text.Encoding.UTF8.GetBytes(Tekst))
        Return BitConverter.ToString(Hash).Replace("-", "").ToLower()
    End Function
End Class
