' Builds SOAP clients for the two web services over BasicHttpsBinding. Each client gets its
' endpoint from settings and may receive messages up to Integer.MaxValue bytes.
Imports System.Net
Imports System.ServiceModel

Public Class PrinevikServiceFactory
    Public Shared Function CreaPrinevikService() As PrinevikService.PrinevikServiceSoapClient
        Dim binding As New BasicHttpsBinding()
        ' The default limit of 65536 bytes would reject larger replies with a quota error.
        binding.MaxReceivedMessageSize = Integer.MaxValue
        ' SecurityProtocol is process-wide, so each call forces TLS 1.2 for every later connection
        ' made through ServicePointManager, not only this client.
        ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12
        Dim endpoint As New EndpointAddress(New Uri(My.Settings.WebService))
        Return New PrinevikService.PrinevikServiceSoapClient(binding, endpoint)
    End Function

    Public Shared Function CreaDnnService() As DnnService.PrinevikServiceSoapClient
        Dim binding As New BasicHttpsBinding()
        binding.MaxReceivedMessageSize = Integer.MaxValue
        ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12
        Dim endpoint As New EndpointAddress(New Uri(My.Settings.WebServiceDNN))
        Return New DnnService.PrinevikServiceSoapClient(binding, endpoint)
    End Function

End Class
