Imports PelvoTix

Public Class LCcryptTests

    <Fact>
    Public Sub EncryptedTextComesBackWithTheSameKeyOnly()
        ' The text includes a space and a non-ASCII character. Decrypting with the same key
        ' restores it, and a key one higher gives a different ciphertext.
        Dim secret As String = LCcrypt.Encrypt("ADMIN pässword", 19723)
        Assert.NotEqual("ADMIN pässword", secret)
        Assert.Equal("ADMIN pässword", LCcrypt.Decrypt(secret, 19723))
        Assert.NotEqual(secret, LCcrypt.Encrypt("ADMIN pässword", 19724))
    End Sub

End Class
