Imports System.Security.Cryptography

Namespace Cryptography
    ''' <summary>
    ''' Rijndael (AES block size) encryption with a key given as Data. The key bytes are fitted to a
    ''' 256-bit key with SHA-256. With useDefaultIV a fixed IV is used, otherwise a random IV is
    ''' written in front of the encrypted bytes.
    ''' </summary>
    Public Class Symmetric
        Public Enum Provider
            Rijndael
        End Enum

        Private Shared ReadOnly DefaultIV As Byte() = {&H41, &H6C, &H72, &H65, &H4C, &H6F, &H72, &H42, &H42, &H6C, &H6F, &H63, &H6B, &H73, &H49, &H56}
        Private Const QuickKey As String = "AlreLor.ApplicationBuildingBlocks.QuickKey"
        Private Const QuickCheckLength As Integer = 4

        Private ReadOnly m_UseDefaultIV As Boolean

        Public Property Key As New Data()

        Public Sub New(ByVal provider As Provider, ByVal useDefaultIV As Boolean)
            m_UseDefaultIV = useDefaultIV
        End Sub

        Private Function CreateAlgorithm() As SymmetricAlgorithm
            Dim algorithm As SymmetricAlgorithm = Rijndael.Create()
            Using sha As SHA256 = SHA256.Create()
                algorithm.Key = sha.ComputeHash(Key.Bytes)
            End Using
            algorithm.IV = DefaultIV
            Return algorithm
        End Function

        Public Function Encrypt(ByVal data As Data) As Data
            Using algorithm = CreateAlgorithm()
                If Not m_UseDefaultIV Then algorithm.GenerateIV()
                Dim body As Byte() = algorithm.CreateEncryptor().TransformFinalBlock(data.Bytes, 0, data.Bytes.Length)
                If m_UseDefaultIV Then Return New Data(body)
                Return New Data(algorithm.IV.Concat(body).ToArray())
            End Using
        End Function

        Public Function Decrypt(ByVal data As Data) As Data
            Using algorithm = CreateAlgorithm()
                Dim offset As Integer = 0
                If Not m_UseDefaultIV Then
                    algorithm.IV = data.Bytes.Take(16).ToArray()
                    offset = 16
                End If
                Return New Data(algorithm.CreateDecryptor().TransformFinalBlock(data.Bytes, offset, data.Bytes.Length - offset))
            End Using
        End Function

        ''' <summary>
        ''' Encrypts text with this library's own key into Base64. A short SHA-1 check of the text is
        ''' encrypted with it, so QuickDecrypt accepts only what QuickEncrypt produced.
        ''' </summary>
        Public Shared Function QuickEncrypt(ByVal text As String) As String
            If String.IsNullOrEmpty(text) Then Return ""
            Dim plain As New Data(text)
            Dim check As Data = New Hash(Hash.Provider.SHA1).Calculate(plain)
            Return CreateQuick().Encrypt(New Data(check.Bytes.Take(QuickCheckLength).Concat(plain.Bytes).ToArray())).Base64
        End Function

        Public Shared Function QuickDecrypt(ByVal encrypted As String) As String
            If String.IsNullOrEmpty(encrypted) Then Return ""
            Dim data As New Data()
            data.Base64 = encrypted
            Dim bytes As Byte() = CreateQuick().Decrypt(data).Bytes
            Dim plain As New Data(bytes.Skip(QuickCheckLength).ToArray())
            Dim check As Data = New Hash(Hash.Provider.SHA1).Calculate(plain)
            If bytes.Length < QuickCheckLength OrElse Not check.Bytes.Take(QuickCheckLength).SequenceEqual(bytes.Take(QuickCheckLength)) Then
                Throw New CryptographicException("The text was not encrypted with QuickEncrypt.")
            End If
            Return plain.Text
        End Function

        Private Shared Function CreateQuick() As Symmetric
            Dim crypto As New Symmetric(Provider.Rijndael, True)
            crypto.Key.Text = QuickKey
            Return crypto
        End Function
    End Class
End Namespace
