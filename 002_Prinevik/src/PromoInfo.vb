''' <summary>
''' Promotion record. PromoMin and PromoMax are not checked against each other.
''' </summary>
Public Class PromoInfo

    Public Property PromoID As Integer
    Public Property PromoMin As Decimal
    Public Property PromoMax As Decimal
    Public Property Descrizione As String

End Class
