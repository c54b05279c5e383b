Public Class CryptoManagerTests
    ' The FatturaPro API key is stored encrypted in TAB_PARAMETRI and read back with Decrypt.
    <Fact>
    Public Sub ApiKeyRoundTrips()
        Dim cifrato = GalsaNor.CryptoManager.Encrypt("chiave-api-123")
        Assert.NotEqual("chiave-api-123", cifrato)
        Assert.Equal("chiave-api-123", GalsaNor.CryptoManager.Decrypt(cifrato))
    End Sub
End Class
