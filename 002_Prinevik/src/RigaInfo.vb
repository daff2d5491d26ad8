''' <summary>
''' Holds one order line: article data, quantity, unit price and two discounts, plus stock and
''' weight figures for display. Setting Prezzo, Qta, Sconto1 or Sconto2 runs compute, so PrezzoNetto
''' and ImportoNetto always reflect the latest of these four values, whatever order they are set in.
''' Until one of them is set, both net values stay zero. The remaining properties are plain stored
''' values, or read-only views derived from them when read.
''' </summary>
Public Class RigaInfo


    Public Property QtaMinima As Int32?
    Public Property Giacenza As Int32?

    Public Property Composto As Boolean
    Public Property Note_Articolo As String


    Public ReadOnly Property PesoTotale As Decimal
        Get
            ' Example: Qta 3 and Peso 1.005 give 3.015, which rounds to 3.02.
            Return Decimal.Round(Me.Qta * Me.Peso, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property


    Public Property CdArt As String
        Get
            Return _cdArt
        End Get
        Set(value As String)
            _cdArt = value
        End Set
    End Property
    Private _cdArt As String


    Public Property Descrizione As String
        Get
            Return _descrizione
        End Get
        Set(value As String)
            _descrizione = value
        End Set
    End Property
    Private _descrizione As String = String.Empty

    Public Property DescrPromo As String
        Get
            ' A DescrPromo never set, or set to Nothing, reads back as an empty string.
            If String.IsNullOrEmpty(_descrPromo) Then
                Return String.Empty
            Else
                Return _descrPromo
            End If
        End Get
        Set(value As String)
            _descrPromo = value
        End Set
    End Property
    Private _descrPromo As String

    Public ReadOnly Property ImportoNetto As Decimal
        Get
            Return _importoNetto
        End Get
    End Property

    Public Property Peso As Decimal
        Get
            Return _peso
        End Get
        Set(value As Decimal)
            _peso = value
        End Set
    End Property
    Private _peso As Decimal

    Public Property Pos As Int32
        Get
            Return _pos
        End Get
        Set(value As Int32)
            _pos = value
        End Set
    End Property
    Private _pos As Int32

    Public Property Prezzo As Decimal
        Get
            Return _prezzo
        End Get
        Set(value As Decimal)
            ' Decimal.Round without a mode uses banker's rounding, so 2.345 is stored as 2.34. The
            ' net values in compute instead round midpoints away from zero.
            _prezzo = Decimal.Round(value, 2)
            Me.compute()
        End Set
    End Property
    Private _prezzo As Decimal

    Public ReadOnly Property PrezzoNetto As Decimal
        Get
            Return _prezzoNetto
        End Get
    End Property
    Private _prezzoNetto As Decimal
    Private _importoNetto As Decimal

    Public Property Promo As Int32
        Get
            Return _promo
        End Get
        Set(value As Int32)
            _promo = value
        End Set
    End Property
    Private _promo As Int32

    Public Property Qta As Int32
        Get
            Return _qta
        End Get
        Set(value As Int32)
            _qta = value
            compute()
        End Set
    End Property
    Private _qta As Int32


    ''' <summary>
    ''' Discounts are fractions, so 0.25 means 25%. They are applied one after the other, not
    ''' summed. Example: Prezzo 10, Sconto1 0.1, Sconto2 0.05 gives 0.9 × 0.95 × 10 = 8.55. With Qta
    ''' 3, ImportoNetto is 25.65.
    ''' </summary>
    Private Sub compute()
        'applico gli sconti al prezzo unitario
        _prezzoNetto = Decimal.Round((1 - Me.Sconto1) * (1 - Me.Sconto2) * _prezzo, 2, MidpointRounding.AwayFromZero)
        ' The total is worked out from the unrounded net price, not from PrezzoNetto times Qta.
        ' Example: Prezzo 1.00 with Sconto1 0.333 gives PrezzoNetto 0.67, but at Qta 3
        ' ImportoNetto is 2.001, rounded to 2.00, not 2.01.
        _importoNetto = Decimal.Round((1 - Me.Sconto1) * (1 - Me.Sconto2) * (_prezzo * Qta), 2, MidpointRounding.AwayFromZero)
    End Sub

    Public Property Sconto1 As Decimal
        Get
            Return _sconto1
        End Get
        Set(value As Decimal)
            _sconto1 = value
            Me.compute()
        End Set
    End Property
    Private _sconto1 As Decimal

    Public Property Sconto2 As Decimal '4 zeri sconto1 numerico 18, 2, 4 zeri: es: 0.0000 = 0.25=25%
        Get
            Return _sconto2
        End Get
        Set(value As Decimal)
            _sconto2 = value
            Me.compute()
        End Set
    End Property
    Private _sconto2 As Decimal

    Public Property Um As String
        Get
            Return _um
        End Get
        Set(value As String)
            _um = value
        End Set
    End Property
    Private _um As String


    Public ReadOnly Property Sconto1Printable As Decimal
        Get
            ' Turns the fraction into a percentage for display: 0.25 becomes 25.
            Return Me.Sconto1 * 100
        End Get
    End Property

    Public ReadOnly Property Sconto2Printable As Decimal
        Get
            Return Me.Sconto2 * 100
        End Get
    End Property

    Public ReadOnly Property GiacenzaDisplay() As String
        Get
            ' Composite articles show "comp" instead of a quantity. A stock level that was never
            ' set shows as "0".
            If (Not Me.Composto) Then
                If (Not Me.Giacenza.HasValue) Then
                    Return "0"
                Else
                    Return Me.Giacenza.Value.ToString()
                End If
            Else
                Return "comp"
            End If
        End Get
    End Property

    Public ReadOnly Property WarningNonDisponibile As Boolean
        Get
            Dim retVal As Boolean?
            ' Comparing with a Nullable that has no value yields Nothing, not False.
            ' GetValueOrDefault below turns that Nothing into False. Example: Qta 5 and Giacenza 3
            ' give True.
            retVal = Me.Qta > Me.Giacenza
            ' Composite articles never raise the warning. Otherwise it is set when Qta exceeds
            ' Giacenza; a Giacenza never set raises none.
            retVal = If(Not Me.Composto, retVal, False)

            Return retVal.GetValueOrDefault()

        End Get
    End Property

End Class
