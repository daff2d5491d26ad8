''' <summary>
''' Holds one article record as plain get/set properties over private fields; each setter stores the
''' value as given, with no validation and no link between properties. Only Cdart, Descrizione and
''' Um start as empty strings, so on a fresh instance those read as "" while DescrPromo and
''' Giacenza2 read as Nothing and QtaMinima has no value.
''' </summary>
Public Class ArticoloInfo

    Public Property QtaMinima() As System.Nullable(Of Integer)
        Get
            Return _qtaMinima
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            _qtaMinima = value
        End Set
    End Property
    Public Property Cdart() As String
        Get
            Return _cdart
        End Get
        Set(ByVal value As String)
            _cdart = value
        End Set
    End Property
    Public Property DataListino() As DateTime
        Get
            Return _dataListino
        End Get
        Set(ByVal value As DateTime)
            _dataListino = value
        End Set
    End Property
    Public Property Descrizione() As String
        Get
            Return _descrizione
        End Get
        Set(ByVal value As String)
            _descrizione = value
        End Set
    End Property
    Public Property DescrPromo() As String
        Get
            Return _descrPromo
        End Get
        Set(ByVal value As String)
            _descrPromo = value
        End Set
    End Property
    Public Property Giacenza() As Integer
        Get
            Return _giacenza
        End Get
        Set(ByVal value As Integer)
            _giacenza = value
        End Set
    End Property
    Public Property Giacenza2() As String
        Get
            Return _giacenza2
        End Get
        Set(ByVal value As String)
            _giacenza2 = value
        End Set
    End Property
    Public Property Peso() As Decimal
        Get
            Return _peso
        End Get
        Set(ByVal value As Decimal)
            _peso = value
        End Set
    End Property
    Public Property Prezzo() As Decimal
        Get
            Return _prezzo
        End Get
        Set(ByVal value As Decimal)
            _prezzo = value
        End Set
    End Property
    Public Property Promo() As Boolean
        Get
            Return _promo
        End Get
        Set(ByVal value As Boolean)
            _promo = value
        End Set
    End Property
    Public Property Um() As String
        Get
            Return _um
        End Get
        Set(ByVal value As String)
            _um = value
        End Set
    End Property


    ''' <summary>
    ''' Initialised to String.Empty so callers can concatenate or compare these three on a new
    ''' instance without a Nothing check.
    ''' </summary>
    Private _cdart As String = String.Empty
    Private _descrizione As String = String.Empty
    Private _um As String = String.Empty
    Private _prezzo As Decimal
    Private _giacenza As Integer
    Private _promo As Boolean
    ''' <summary>
    ''' Left uninitialised, so DataListino reads as DateTime.MinValue until it is assigned.
    ''' </summary>
    Private _dataListino As Date
    ''' <summary>
    ''' No initialiser: DescrPromo stays Nothing until set, unlike the three strings above.
    ''' </summary>
    Private _descrPromo As String
    Private _peso As Decimal
    ''' <summary>
    ''' A text value separate from the Integer _giacenza; setting one never updates the other, and
    ''' this one stays Nothing until assigned.
    ''' </summary>
    Private _giacenza2 As String
    ''' <summary>
    ''' Nullable so an unset minimum quantity can be told apart from zero: HasValue is False until a
    ''' value is assigned.
    ''' </summary>
    Private _qtaMinima As System.Nullable(Of Integer)

End Class
