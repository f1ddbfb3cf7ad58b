' Stand-in for DevExpress XtraRichEdit (not served by any registry): only what Report Fabricator uses.
Imports System.Net
Imports System.Text

Namespace DevExpress.XtraRichEdit

    ' A RichTextBox whose HtmlText renders the plain text as preformatted HTML.
    Public Class RichEditControl
        Inherits System.Windows.Forms.RichTextBox

        Public Property HtmlText As String
            Get
                Dim sb As New StringBuilder()
                sb.Append("<html><head><meta charset=""utf-8""></head><body><pre>")
                sb.Append(WebUtility.HtmlEncode(If(Text, "")))
                sb.Append("</pre></body></html>")
                Return sb.ToString()
            End Get
            Set(value As String)
                Dim t = System.Text.RegularExpressions.Regex.Replace(If(value, ""), "<br\s*/?>", vbLf, System.Text.RegularExpressions.RegexOptions.IgnoreCase)
                t = System.Text.RegularExpressions.Regex.Replace(t, "<head>.*?</head>|<[^>]+>", "", System.Text.RegularExpressions.RegexOptions.IgnoreCase Or System.Text.RegularExpressions.RegexOptions.Singleline)
                Text = WebUtility.HtmlDecode(t)
            End Set
        End Property
    End Class

End Namespace
