Imports PrilavelUtil2

Public Class CryptoManagerTests
    <Fact>
    Public Sub EncryptThenDecrypt_GivesBackTheText()
        Dim secret = CryptoManager.EncryptString("password di prova 123")
        Assert.NotEqual("password di prova 123", secret)
        Assert.Equal("password di prova 123", CryptoManager.DecryptString(secret))
    End Sub
End Class
