Imports PrilavelUtil2

Public Class CryptoManagerTests
    <Fact>
    Public Sub EncryptThenDecrypt_GivesBackTheText()
        Dim secret = CryptoManager.EncryptString("password di prova 123")
        Assert.NotEqual("password di prova 123", secret)
        Assert.Equal("password di prova 123", CryptoManager.DecryptString(secret))
    End Sub

    <Fact>
    Public Sub CryptoManagerBugged_GivesBackEveryText_AccentsIncluded_AndNeverRepeatsACipher()
        Dim mittente As New CryptoManagerBugged("chiave di prova")
        For i = 1 To 50
            Assert.Equal("ordine " & i, mittente.Decrypt(mittente.Encrypt("ordine " & i)))
        Next
        ' A new instance built with the same key decrypts another instance's output, and accented
        ' letters must survive the round trip.
        Assert.Equal("Perché la città è già qui", New CryptoManagerBugged("chiave di prova").Decrypt(mittente.Encrypt("Perché la città è già qui")))
        ' Two encryptions of the same text must differ, yet each one still decrypts, as the loop
        ' above shows.
        Assert.NotEqual(mittente.Encrypt("ordine 1"), mittente.Encrypt("ordine 1"))
    End Sub
End Class
