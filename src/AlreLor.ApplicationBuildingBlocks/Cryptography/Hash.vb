Imports System.Security.Cryptography

Namespace Cryptography
    Public Class Hash
        Public Enum Provider
            SHA1
        End Enum

        Private ReadOnly m_Provider As Provider

        Public Sub New(ByVal provider As Provider)
            m_Provider = provider
        End Sub

        ''' <summary>
        ''' Returns a new Data holding the 20-byte SHA-1 digest of data's bytes. The algorithm
        ''' object is created and disposed on each call.
        ''' </summary>
        Public Function Calculate(ByVal data As Data) As Data
            Using algorithm As HashAlgorithm = System.Security.Cryptography.SHA1.Create()
                Return New Data(algorithm.ComputeHash(data.Bytes))
            End Using
        End Function
    End Class
End Namespace
