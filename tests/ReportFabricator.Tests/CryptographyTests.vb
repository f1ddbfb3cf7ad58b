Imports System.Security.Cryptography
Imports AlreLor.ApplicationBuildingBlocks.Cryptography
Imports Xunit

Public Class CryptographyTests
    <Fact>
    Public Sub HashIsUpperCaseHexSha1()
        ' The first expected value is the SHA-1 digest of empty input in upper-case hex; the
        ' second is the Base64 form of the digest of "abc".
        Dim hash As New Hash(Hash.Provider.SHA1)
        Assert.Equal("DA39A3EE5E6B4B0D3255BFEF95601890AFD80709", hash.Calculate(New Data("")).Hex)
        Assert.Equal("qZk+NkcGgWq6PiVxeFDCbJzQ2J0=", hash.Calculate(New Data("abc")).Base64)
    End Sub

    <Fact>
    Public Sub SymmetricDecryptsOnlyWithItsKey()
        ' Decrypting with the same instance, and so the same key set through Key.Text, gives back
        ' the original text.
        Dim crypto As New Symmetric(Symmetric.Provider.Rijndael, True)
        crypto.Key.Text = "first key"
        Dim encrypted As Data = crypto.Encrypt(New Data("report"))
        Assert.Equal("report", crypto.Decrypt(encrypted).Text)

        Dim other As New Symmetric(Symmetric.Provider.Rijndael, True)
        other.Key.Text = "second key"
        Assert.NotEqual("report", Record.Exception(Function() other.Decrypt(encrypted).Text)?.Message)
    End Sub

    <Fact>
    Public Sub QuickDecryptAcceptsOnlyQuickEncryptOutput()
        ' QuickEncrypt and QuickDecrypt are static and need no key object; the machine name serves
        ' as a sample that must survive the round trip, and empty input decrypts to empty text
        ' instead of throwing.
        Assert.Equal(Environment.MachineName, Symmetric.QuickDecrypt(Symmetric.QuickEncrypt(Environment.MachineName)))
        Assert.Equal("", Symmetric.QuickDecrypt(""))
        ' A string hidden in LicenseHelpers stays hidden: it fails to decrypt.
        Assert.ThrowsAny(Of CryptographicException)(Function() Symmetric.QuickDecrypt("hjUEsXe1bgwo1BbJLZO2KL6X+SLmJauXKNQmpKWeFIEKI8UT5SvaZGyvOlr8w9Oevi7eASKa8uIOh8uhD2731Q=="))
    End Sub
End Class
