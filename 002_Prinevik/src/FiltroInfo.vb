''' <summary>
''' Pairs a display text, Descrizione, with a filter string, Filtro.
''' </summary>
Public Class FiltroInfo

   Public Property Descrizione() As String
       Get
           Return _descrizione
       End Get
       Set(ByVal value As String)
           _descrizione = value
       End Set
   End Property
   Private _descrizione As String
   Public Property Filtro() As String
       Get
           Return _filtro
       End Get
       Set(ByVal value As String)
           _filtro = value
       End Set
   End Property
   Private _filtro As String

   ''' <summary>
   ''' Controls that display items through ToString show this text instead of the type name; it is
   ''' Nothing if unset.
   ''' </summary>
   Public Overrides Function ToString() As String
       Return Descrizione
   End Function
End Class
