''' <summary>
''' Declares a Boolean check on tipoUtente and a Login returning MessageInfo.
''' </summary>
Public Interface ILoginStrategy
    Function IsMatch(ByVal tipoUtente As String) As Boolean
    Function Login(ByVal utente As String, ByVal password As String) As MessageInfo
End Interface
