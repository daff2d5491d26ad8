''' <summary>
''' Two ILoginStrategy implementations, picked by IsMatch on a user type of "A" or "D", compared
''' without regard to case. Each gets a SOAP client from PrinevikServiceFactory, points it at the
''' URL in settings and calls the remote Login. On success the channel is closed; on any error it is
''' aborted and the exception rethrown. The reply is copied into a MessageInfo.
''' </summary>
Public Class LoginAgenteStrategy
    Implements ILoginStrategy
    Public Function IsMatch(tipoUtente As String) As Boolean Implements ILoginStrategy.IsMatch
        ' A Nothing argument raises NullReferenceException here instead of returning False.
        Return tipoUtente.Equals("A", StringComparison.OrdinalIgnoreCase)
    End Function

    Public Function Login(utente As String, password As String) As MessageInfo Implements ILoginStrategy.Login
        Dim prinevikSrv As PrinevikService.PrinevikServiceSoapClient
        prinevikSrv = PrinevikServiceFactory.CreaPrinevikService()
        ' This sets the same address from My.Settings.WebService that the factory has already
        ' given the client.
        prinevikSrv.Endpoint.Address = New System.ServiceModel.EndpointAddress(New Uri(My.Settings.WebService))

        Dim esito As PrinevikService.MessageInfo
        Try
            esito = prinevikSrv.Login(utente, password)
            ' Close is inside the Try, so a failing close also leads to Abort and a rethrow.
            prinevikSrv.Close()
        Catch
            prinevikSrv.Abort()
            Throw
        End Try

        ' Both strategies return Prinevik.MessageInfo, whichever service proxy answered.
        Return New MessageInfo(esito.Msg, esito.Iderr, esito.Retval)
    End Function
End Class

Public Class LoginDistributoreStrategy
    Implements ILoginStrategy
    Public Function IsMatch(ByVal tipoUtente As String) As Boolean Implements ILoginStrategy.IsMatch
        Return tipoUtente.Equals("D", StringComparison.OrdinalIgnoreCase)
    End Function

    Public Function Login(utente As String, password As String) As Prinevik.MessageInfo Implements ILoginStrategy.Login
        Dim prinevikSrv As DnnService.PrinevikServiceSoapClient
        prinevikSrv = PrinevikServiceFactory.CreaDnnService()
        ' This sets the same address from My.Settings.WebServiceDNN that the factory has already
        ' used.
        prinevikSrv.Endpoint.Address = New System.ServiceModel.EndpointAddress(New Uri(My.Settings.WebServiceDNN))

        Dim esito As DnnService.MessageInfo
        ' Service or network failures come out of Login as exceptions, after the channel is aborted.
        Try
            esito = prinevikSrv.Login(utente, password)
            prinevikSrv.Close()
        Catch
            prinevikSrv.Abort()
            Throw
        End Try

        Return New MessageInfo(esito.Msg, esito.Iderr, esito.Retval)
    End Function
End Class
