Imports System.Text

Namespace Cryptography
    ''' <summary>
    ''' Bytes that can be read and written as UTF-8 text, upper-case hex or Base64.
    ''' </summary>
    Public Class Data
        ''' <summary>
        ''' Starts as an empty array rather than Nothing, so a new instance gives empty strings from
        ''' Text, Hex and Base64.
        ''' </summary>
        Public Property Bytes As Byte() = New Byte() {}

        Public Sub New()
        End Sub

        Public Sub New(ByVal text As String)
            Me.Text = text
        End Sub

        Public Sub New(ByVal bytes As Byte())
            Me.Bytes = bytes
        End Sub

        Public Property Text As String
            Get
                Return Encoding.UTF8.GetString(Bytes)
            End Get
            Set(value As String)
                ' Nothing is stored as zero bytes.
                Bytes = Encoding.UTF8.GetBytes(If(value, ""))
            End Set
        End Property

        Public Property Hex As String
            Get
                ' BitConverter gives "0A-FF"; removing the dashes gives "0AFF", two digits per
                ' byte.
                Return BitConverter.ToString(Bytes).Replace("-", "")
            End Get
            Set(value As String)
                ' Reads two digits per byte. For "0AFF" the length is 4, so the result has 2
                ' bytes, 10 and 255. An odd last digit is ignored, and non-hex text throws.
                Dim result(value.Length \ 2 - 1) As Byte
                For i As Integer = 0 To result.Length - 1
                    result(i) = Convert.ToByte(value.Substring(i * 2, 2), 16)
                Next
                Bytes = result
            End Set
        End Property

        Public Property Base64 As String
            Get
                Return Convert.ToBase64String(Bytes)
            End Get
            Set(value As String)
                ' Invalid Base64 throws before the assignment, so Bytes stays unchanged.
                Bytes = Convert.FromBase64String(value)
            End Set
        End Property
    End Class
End Namespace
