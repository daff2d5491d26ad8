' A plain data holder with two string properties, Id and Descrizione.
Option Strict On
Option Explicit On

Public Class TipoUtenteInfo
    Public Property Id As String
    Public Property Descrizione As String

End Class
