' Lets any code raise the shared, parameterless AutoUpdateChanged event.
Option Strict On

Public Class EventService
    Public Shared Event AutoUpdateChanged()

    Public Shared Sub OnAutoUpdateChanged()
        RaiseEvent AutoUpdateChanged()
    End Sub

End Class
