Imports AlreLor.ApplicationBuildingBlocks.Cryptography
Imports Xunit

Public Class CryptographyTests
    <Fact>
    Public Sub QuickEncryptRoundTrips()
        Assert.Equal("host", Symmetric.QuickDecrypt(Symmetric.QuickEncrypt("host")))
    End Sub
End Class
