' Builds share links for three social services from a fixed promotional message and a product page
' address. System.Uri is imported so that EscapeDataString and EscapeUriString can be called
' without qualification.
Imports System.Uri
Public Class MarketingHelper
    Public Enum MarketingHelperType
        TweetAbout
        ShareOnFacebook
        ShareOnLinkedIn
    End Enum
    ''' <summary>
    ''' Any value outside the three handled cases, such as an integer 3 cast to the enum, returns an
    ''' empty string.
    ''' </summary>
    Public Shared Function GetUrl(ByVal urlType As MarketingHelperType) As String
        Dim result As String = ""
        Select Case urlType
            Case MarketingHelperType.TweetAbout
                result =
                    "http://twitter.com/home?status=" _
                     + EscapeDataString("Check this Report Fabricator " _
                               + "(easy-to-use report designer with a rich set of components for business users) http://goo.gl/xxAuEw " _
                               + " #dataviz")
            Case MarketingHelperType.ShareOnFacebook
                ' EscapeUriString leaves URI delimiters such as ':' and '/' intact and escapes
                ' only characters not allowed in a URI.
                result = "http://www.facebook.com/sharer/sharer.php?u=" _
                     + EscapeUriString("http://www.vendor.example/report_fabricator.aspx")
            Case MarketingHelperType.ShareOnLinkedIn
                ' Title and summary are appended as further '&'-joined parameters, and the summary
                ' reuses the tweet text with the same escaping.
                result = "http://www.linkedin.com/shareArticle?mini=true&url=" _
                     + EscapeUriString("http://www.vendor.example/report_fabricator.aspx") + "&title=" _
                     + EscapeUriString("Report Fabricator") + "&summary=" _
                     + EscapeDataString("Check this Report Fabricator " _
                              + "(easy-to-use report designer with a rich set of components for business users) http://goo.gl/xxAuEw " _
                              + " #dataviz")
        End Select
        Return result
    End Function
End Class
