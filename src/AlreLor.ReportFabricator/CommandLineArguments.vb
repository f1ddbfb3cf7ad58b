Namespace Utilities
    ''' <summary>
    ''' Named command-line arguments: -name value or -name=value, names case-insensitive. Other
    ''' words (such as installapp) are not named arguments.
    ''' </summary>
    Public Class CommandLineArguments
        Public ReadOnly Property Arguments As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        Public Sub New(ByVal args() As String)
            Dim i As Integer = 0
            While i < args.Length
                Dim arg As String = args(i)
                If arg.StartsWith("-") AndAlso arg.Length > 1 Then
                    Dim name As String = arg.TrimStart("-"c)
                    Dim value As String = ""
                    If name.Contains("=") Then
                        value = name.Substring(name.IndexOf("=") + 1)
                        name = name.Substring(0, name.IndexOf("="))
                    ElseIf i + 1 < args.Length AndAlso Not args(i + 1).StartsWith("-") Then
                        i += 1
                        value = args(i)
                    End If
                    Arguments(name) = value
                End If
                i += 1
            End While
        End Sub

        ''' <summary>
        ''' The value of the named argument, or Nothing when it was not given.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal name As String) As String
            Get
                Dim value As String = Nothing
                Arguments.TryGetValue(name, value)
                Return value
            End Get
        End Property
    End Class
End Namespace
