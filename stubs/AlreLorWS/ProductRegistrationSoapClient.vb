' Stand-in for the licence web service client (a WCF service reference in the original build).
' A licence server stand-in: it registers nothing and always refuses.
Namespace AlreLorWS
    Public Class ProductRegistrationSoapClient
        Public Sub New(binding As System.ServiceModel.Channels.Binding, remoteAddress As System.ServiceModel.EndpointAddress)
        End Sub

        Public Sub Uninstall(appCodeName As String, appVersion As String, orderId As String, regCode As String)
            Throw New InvalidOperationException("The licence service refused the request.")
        End Sub
    End Class
End Namespace
