' Stands in for ServiceReference1.CloudStudioSoapClient, the proxy of the vendor's activation web
' service, which can't be had. It answers as a service that turns every registration down: element 4
' of the answer (accepted) is False, so the caller shows "Activation Failed!".
Namespace ServiceReference1

    Public Class CloudStudioSoapClient
        ' Answer: registered name, phone, support expiry, (unused), accepted.
        Public Function RegisterdClient(pcId As String) As String()
            Return {"", "", "", "", Boolean.FalseString}
        End Function
    End Class

End Namespace
